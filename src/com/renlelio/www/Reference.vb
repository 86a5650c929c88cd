' Defines the XML-serializable request and response classes exchanged with a remote service, plus
' completion-argument classes and handler delegates for asynchronous calls. Every request class
' carries Username and Password beside its own values, and every response class carries Success,
' ErrorCode and ErrorDesc beside any returned data. Each data class keeps private fields behind
' public read/write properties, which is the shape XmlSerializer needs to turn them into XML
' elements in the namespace given by XmlTypeAttribute. Each CompletedEventArgs subclass holds an
' object array and hands back its first element, cast to one response type, after rethrowing any
' stored error or cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.renlelio.www
    
    ''' <summary>
    ''' Carries only the credential pair. The XML type name comes from the class name and the
    ''' element names from the property names, so renaming either changes the XML this class reads
    ''' and writes. DebuggerStepThroughAttribute makes the debugger step over these accessors, and
    ''' DesignerCategoryAttribute("code") makes the designer open the class as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class AccessRequest
        Inherits Object
        
        ''' <summary>
        ''' Stays Nothing until set. XmlSerializer leaves a Nothing string out of the XML entirely
        ''' rather than writing an empty element, so an unset Username is absent, not blank.
        ''' </summary>
        Private usernameField As String
        
        ''' <summary>
        ''' No transformation or validation is applied here. Whatever text is assigned is exactly
        ''' what the serializer writes and reads back.
        ''' </summary>
        Private passwordField As String
        
        ''' <summary>
        ''' XmlSerializer handles only public members with both a getter and a setter, so this
        ''' property, not the private field, becomes the Username element. Dropping the setter would
        ''' remove Username from the XML.
        ''' </summary>
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply with the three status members and no payload. A caller can only learn from it whether
    ''' the request succeeded and which code and text came back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ItemToProjectResponse
        Inherits Object
        
        ''' <summary>
        ''' Boolean defaults to False, so a reply whose XML has no Success element reads as a
        ''' failure, never as a success.
        ''' </summary>
        Private successField As Boolean
        
        ''' <summary>
        ''' Kept as a String, so a code such as "007" keeps its leading zeros, which a numeric type
        ''' would drop. The class gives no meaning to any particular code.
        ''' </summary>
        Private errorCodeField As String
        
        ''' <summary>
        ''' Free text beside ErrorCode. Nothing here ties the two together or to Success, so either
        ''' may be Nothing whatever Success holds.
        ''' </summary>
        Private errorDescField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Names one item, one project and an amount alongside the credentials. Nothing in the class
    ''' requires any of the strings to be set or the amount to be positive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ItemToProjectRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Plain text, passed through unchanged. An item number with letters or leading zeros keeps
        ''' them because nothing parses it.
        ''' </summary>
        Private itemNumberField As String
        
        Private projectNumberField As String
        
        ''' <summary>
        ''' Double rather than Integer, so fractional amounts are representable. The serializer
        ''' writes it in culture-invariant form: 2.5 becomes "2.5" even on a machine that uses a
        ''' comma as its decimal separator.
        ''' </summary>
        Private quantityField As Double
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
        
        Public Property ProjectNumber() As String
            Get
                Return Me.projectNumberField
            End Get
            Set
                Me.projectNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As a value type, an unset Quantity is 0 and is still serialized as 0 rather than
        ''' omitted, unlike the String members beside it.
        ''' </summary>
        Public Property Quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same three status members as ItemToProjectResponse, but a separate class. Because the XML
    ''' type name is taken from the class name, each operation's reply keeps a distinct type in the
    ''' service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ItemTransferResponse
        Inherits Object
        
        ''' <summary>
        ''' Defaults to False, so a new instance, or one read from XML without this element, reports
        ''' failure.
        ''' </summary>
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Names a source item, a destination item and a Double amount. Nothing in the class requires
    ''' the two item numbers to differ or the amount to be positive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ItemTransferRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Each item number is written under the element named after its property, so the two
        ''' values stay distinguishable in the XML however similar they look.
        ''' </summary>
        Private sourceItemNumberField As String
        
        Private destinationItemNumberField As String
        
        ''' <summary>
        ''' The setter stores negative, zero or NaN values unchanged; NaN is written as the text
        ''' "NaN". Any range rule must come from the code that fills the request.
        ''' </summary>
        Private quantityField As Double
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property SourceItemNumber() As String
            Get
                Return Me.sourceItemNumberField
            End Get
            Set
                Me.sourceItemNumberField = value
            End Set
        End Property
        
        Public Property DestinationItemNumber() As String
            Get
                Return Me.destinationItemNumberField
            End Get
            Set
                Me.destinationItemNumberField = value
            End Set
        End Property
        
        Public Property Quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status-only reply for the shipment operation. The same three members appear, with the same
    ''' defaults: False, Nothing and Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ShippingPostShipmentResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies its target by SalesOrder alone beside the credentials. It carries no item or
    ''' quantity members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ShippingPostShipmentRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Text, so an order identifier is sent exactly as given, including letters, spaces or
        ''' leading zeros.
        ''' </summary>
        Private salesOrderField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property SalesOrder() As String
            Get
                Return Me.salesOrderField
            End Get
            Set
                Me.salesOrderField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds LineNumber to the status members. When the reply omits that element the property stays
    ''' Nothing, so test it before using it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ShippingValidateItemResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        ''' <summary>
        ''' A String rather than a number, so no parsing happens and a missing element leaves
        ''' Nothing rather than 0.
        ''' </summary>
        Private lineNumberField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        Public Property LineNumber() As String
            Get
                Return Me.lineNumberField
            End Get
            Set
                Me.lineNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a SalesOrder and an ItemNumber together. Its reply type,
    ''' ShippingValidateItemResponse, adds LineNumber to the status members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ShippingValidateItemRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private salesOrderField As String
        
        ''' <summary>
        ''' Sent as its own element beside SalesOrder. An unset ItemNumber is Nothing and is omitted
        ''' from the XML rather than sent empty.
        ''' </summary>
        Private itemNumberField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property SalesOrder() As String
            Get
                Return Me.salesOrderField
            End Get
            Set
                Me.salesOrderField = value
            End Set
        End Property
        
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returns CustomerName as its only payload member. Like every String member here, it is
    ''' Nothing when the reply leaves it out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ShippingValidateSOResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        ''' <summary>
        ''' Read straight from the reply without trimming or checks. An empty element gives an empty
        ''' string, while a missing element gives Nothing.
        ''' </summary>
        Private customerNameField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        Public Property CustomerName() As String
            Get
                Return Me.customerNameField
            End Get
            Set
                Me.customerNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same three members as ShippingPostShipmentRequest but is a separate class. Each
    ''' serializes under its own XML type name, and either can change without affecting the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ShippingValidateSORequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private salesOrderField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property SalesOrder() As String
            Get
                Return Me.salesOrderField
            End Get
            Set
                Me.salesOrderField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status-only reply for posting a receipt. Success is False unless the reply sets it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ReceivingPostReceiptResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries PurchaseOrder, ItemNumber and Quantity. Unlike the other requests that carry an
    ''' amount, Quantity here is a String, so its text form is whatever the caller supplies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ReceivingPostReceiptRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private purchaseOrderField As String
        
        Private itemNumberField As String
        
        ''' <summary>
        ''' No XmlConvert formatting is applied to a String. A value built with the current culture,
        ''' such as 2.5 written as "2,5" where a comma is the decimal separator, is sent exactly so.
        ''' </summary>
        Private quantityField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property PurchaseOrder() As String
            Get
                Return Me.purchaseOrderField
            End Get
            Set
                Me.purchaseOrderField = value
            End Set
        End Property
        
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because String is a reference type, an unset Quantity is Nothing and its element is
        ''' omitted entirely, whereas the Double amounts in the other requests always write a value.
        ''' </summary>
        Public Property Quantity() As String
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same four members as ShippingValidateItemResponse, ending in LineNumber, but is
    ''' distinct for serialization, so a change to one does not carry over to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ReceivingValidateItemResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        ''' <summary>
        ''' Nothing when the reply omits it. The class does not require it to be set when Success is
        ''' True.
        ''' </summary>
        Private lineNumberField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        Public Property LineNumber() As String
            Get
                Return Me.lineNumberField
            End Get
            Set
                Me.lineNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses PurchaseOrder where the shipping counterpart uses SalesOrder. Element names follow the
    ''' property names, so the two requests do not produce matching XML even though their shapes are
    ''' parallel.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ReceivingValidateItemRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Text identifier passed through unchanged; no format or length is enforced.
        ''' </summary>
        Private purchaseOrderField As String
        
        Private itemNumberField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property PurchaseOrder() As String
            Get
                Return Me.purchaseOrderField
            End Get
            Set
                Me.purchaseOrderField = value
            End Set
        End Property
        
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returns VendorName as its single payload member beside the status trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ReceivingValidatePOResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        ''' <summary>
        ''' Nothing unless the reply includes it. Read Success first, since a failed reply may leave
        ''' it unset.
        ''' </summary>
        Private vendorNameField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries PurchaseOrder alone beside the credentials. It mirrors ShippingValidateSORequest
    ''' with a different element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ReceivingValidatePORequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private purchaseOrderField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property PurchaseOrder() As String
            Get
                Return Me.purchaseOrderField
            End Get
            Set
                Me.purchaseOrderField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status-only reply for the count update, with the same defaults as the other status-only
    ''' responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class UpdateCountResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sends ItemNumber and NewCount. NewCount is a Double, so a value like 12.75 passes through,
    ''' and the class does not compare it with any other count.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class UpdateCountRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private itemNumberField As String
        
        ''' <summary>
        ''' Defaults to 0. A request built without setting NewCount still carries 0 in the XML,
        ''' which the receiving side cannot tell apart from a deliberate zero.
        ''' </summary>
        Private newCountField As Double
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any Double, including negatives and NaN. Range checks, if wanted,
        ''' belong where the request is filled.
        ''' </summary>
        Public Property NewCount() As Double
            Get
                Return Me.newCountField
            End Get
            Set
                Me.newCountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returns ProjectDescription beside the status members. An absent description leaves Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ProjectResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        Private projectDescriptionField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        Public Property ProjectDescription() As String
            Get
                Return Me.projectDescriptionField
            End Get
            Set
                Me.projectDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies a project by ProjectNumber alone. It shares that member name with
    ''' ItemToProjectRequest, but the two belong to different XML types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ProjectRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private projectNumberField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property ProjectNumber() As String
            Get
                Return Me.projectNumberField
            End Get
            Set
                Me.projectNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The only response with two payload members: ItemDescription as text and CurrentCount as a
    ''' Double.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ItemResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        Private errorDescField As String
        
        Private itemDescriptionField As String
        
        ''' <summary>
        ''' A value type, so a reply that omits it still reads as 0. Check Success before trusting
        ''' this number, because 0 is also a real count.
        ''' </summary>
        Private currentCountField As Double
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        Public Property ItemDescription() As String
            Get
                Return Me.itemDescriptionField
            End Get
            Set
                Me.itemDescriptionField = value
            End Set
        End Property
        
        Public Property CurrentCount() As Double
            Get
                Return Me.currentCountField
            End Get
            Set
                Me.currentCountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Looks up by ItemNumber alone. Its reply type, ItemResponse, carries both a description and a
    ''' count.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class ItemRequest
        Inherits Object
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private itemNumberField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply type shared by five completion classes below: CountAccess, ShippingAccess,
    ''' ReceivingAccess, ItemTransferAccess and ItemToProjectAccess. Each of their Result properties
    ''' casts to this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6411"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.renlelio.com/VelmeRa"),  _
     System.SerializableAttribute()>  _
    Public Class AccessResponse
        Inherits Object
        
        Private successField As Boolean
        
        Private errorCodeField As String
        
        ''' <summary>
        ''' Nothing unless the reply supplies it. The class does not guarantee that it is filled on
        ''' failure.
        ''' </summary>
        Private errorDescField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the outcome of one asynchronous call. The base class keeps the error, the cancellation
    ''' flag and the caller's state object, and this class keeps the raw results array behind
    ''' Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CountAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Held by reference, not copied. Later writes to the array passed in are visible through
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly. Outside code can only read
        ''' instances it is given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores exception, cancelled and userState, which back the
            ' inherited Error, Cancelled and UserState properties that Result consults.
            MyBase.New(exception, cancelled, userState)
            ' Me is required because the parameter has the same name as the field. Without it, the
            ' assignment would set the parameter to itself, the field would stay Nothing, and
            ' Result would throw NullReferenceException.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read this only after checking Error and Cancelled, or be ready to catch what the getter
        ''' rethrows.
        ''' </summary>
        Public ReadOnly Property Result() As AccessResponse
            Get
                ' Throws a TargetInvocationException wrapping Error when one was stored, otherwise
                ' an InvalidOperationException if the call was cancelled. When both are set, the
                ' error wins, and no cast is attempted either way.
                Me.RaiseExceptionIfNecessary
                ' Only element 0 is used. A Nothing entry yields Nothing, an entry of another type
                ' throws InvalidCastException, and an empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),AccessResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same structure as CountAccessCompletedEventArgs, and its Result also casts to
    ''' AccessResponse. Only the class name tells the two apart for handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ShippingAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the caller's array itself; any elements after index 0 are kept but never
            ' read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AccessResponse
            Get
                ' Rethrows a stored error or cancellation before the array is touched, so a failed
                ' call never reaches the cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AccessResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Another completion wrapper whose Result is an AccessResponse. Its error and cancellation
    ''' handling matches the other wrappers exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivingAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AccessResponse
            Get
                ' If both an error and cancellation were recorded, the wrapped error is what
                ' surfaces.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AccessResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper returning AccessResponse. It is distinct from
    ''' ItemTransferCompletedEventArgs, whose Result is an ItemTransferResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ItemTransferAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AccessResponse
            Get
                ' Guards the cast below. A call that failed or was cancelled throws here instead
                ' of returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AccessResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper returning AccessResponse. It is distinct from
    ''' ItemToProjectCompletedEventArgs, whose Result is an ItemToProjectResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ItemToProjectAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AccessResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' A results array whose first element is an ItemToProjectResponse would throw
                ' InvalidCastException here, since the cast target is AccessResponse.
                Return CType(Me.results(0),AccessResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is an ItemResponse, giving handlers the description and
    ''' count along with the status members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ItemResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast fails with InvalidCastException if element 0 holds anything other than
                ' an ItemResponse or Nothing.
                Return CType(Me.results(0),ItemResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is a ProjectResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ProjectResponse
            Get
                ' Rethrows a stored error or cancellation first; only a clean completion reaches
                ' the cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ProjectResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is an UpdateCountResponse, which carries status members
    ''' only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As UpdateCountResponse
            Get
                ' As in the other wrappers, a stored error is rethrown wrapped, so the original
                ' exception is found in InnerException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),UpdateCountResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is a ReceivingValidatePOResponse, so handlers can read
    ''' VendorName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivingValidatePOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingValidatePOResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored object itself, not a copy, so changes a handler makes to it
                ' are seen by anyone else holding the same array.
                Return CType(Me.results(0),ReceivingValidatePOResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is a ReceivingValidateItemResponse carrying LineNumber.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivingValidateItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingValidateItemResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing first element returns Nothing without error, so callers still need a
                ' null check after a clean completion.
                Return CType(Me.results(0),ReceivingValidateItemResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is a ReceivingPostReceiptResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivingPostReceiptCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept exactly as passed, including Nothing; the failure then only shows
            ' when Result is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingPostReceiptResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReceivingPostReceiptResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper whose Result is a ShippingValidateSOResponse, carrying CustomerName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ShippingValidateSOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ShippingValidateSOResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' An empty results array throws IndexOutOfRangeException here, after the error and
                ' cancellation checks have passed.
                Return CType(Me.results(0),ShippingValidateSOResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ShippingValidateItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same field as in the other wrappers: the raw results handed in at construction.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Without Me, the same-named parameter would be assigned to itself and the field would
            ' stay Nothing.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ShippingValidateItemResponse
            Get
                ' Cancellation without an error surfaces as InvalidOperationException rather than
                ' a Nothing result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ShippingValidateItemResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ShippingPostShipmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results array for a ShippingPostShipmentResponse reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ShippingPostShipmentResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Only the first array element is read and cast. A status-only reply gives
                ' Success, ErrorCode and ErrorDesc and nothing more.
                Return CType(Me.results(0),ShippingPostShipmentResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ItemTransferCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results array for an ItemTransferResponse reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ItemTransferResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Cast target differs from ItemTransferAccessCompletedEventArgs, which expects an
                ' AccessResponse in the same position.
                Return CType(Me.results(0),ItemTransferResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ItemToProjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results array for an ItemToProjectResponse reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference as given; the array is not copied or checked for length here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ItemToProjectResponse
            Get
                ' Error and cancellation are checked before the cast, in that order, as in every
                ' wrapper shown.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ItemToProjectResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub CountAccessCompletedEventHandler(ByVal sender As Object, ByVal e As CountAccessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetItemCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetProjectCompletedEventHandler(ByVal sender As Object, ByVal e As GetProjectCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ItemToProjectAccessCompletedEventHandler(ByVal sender As Object, ByVal e As ItemToProjectAccessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ItemToProjectCompletedEventHandler(ByVal sender As Object, ByVal e As ItemToProjectCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ItemTransferAccessCompletedEventHandler(ByVal sender As Object, ByVal e As ItemTransferAccessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ItemTransferCompletedEventHandler(ByVal sender As Object, ByVal e As ItemTransferCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ReceivingAccessCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivingAccessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ReceivingPostReceiptCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivingPostReceiptCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ReceivingValidateItemCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivingValidateItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ReceivingValidatePOCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivingValidatePOCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ShippingAccessCompletedEventHandler(ByVal sender As Object, ByVal e As ShippingAccessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ShippingPostShipmentCompletedEventHandler(ByVal sender As Object, ByVal e As ShippingPostShipmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ShippingValidateItemCompletedEventHandler(ByVal sender As Object, ByVal e As ShippingValidateItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ShippingValidateSOCompletedEventHandler(ByVal sender As Object, ByVal e As ShippingValidateSOCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub UpdateCountCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCountCompletedEventArgs)
    
End Namespace
