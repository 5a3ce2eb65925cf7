' Defines the client side of a SOAP lookup service. It holds data contracts for name/value pairs
' and search criteria, message contracts that wrap each operation's request and response body, the
' service contract interface, and a ClientBase proxy that implements that interface. Callers
' either build a request message and pass it to a message-level method, or use the flattened
' overloads. Those overloads copy their arguments into a new body, call the message-level method
' through the interface, and return the result with the error text in a ByRef argument. Every
' contract shares one XML namespace, and member names and Order values fix the elements on the
' wire, so renaming or reordering members changes what the service receives.
Option Strict Off
Option Explicit On


Namespace PrireNia
    
    ''' <summary>
    ''' Name/value string pair exchanged as the Pair data contract. It keeps incoming elements it
    ''' does not recognise in ExtensionData, so an instance deserialized and sent back still carries
    ''' them. It notifies bound listeners when either string changes. DebuggerStepThrough makes the
    ''' debugger step over its members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008", Name:="Pair"),  _
     System.SerializableAttribute()>  _
    Public Class Pair
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements the data contract serializer read but could not map to a member.
        ''' NonSerialized keeps this bag out of binary serialization, which the Serializable
        ''' attribute would otherwise apply to every field.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of a stream that lacks this field succeed,
        ''' leaving it Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValueField As String
        
        ''' <summary>
        ''' Browsable(False) hides the property from property grids. The data contract serializer
        ''' reaches it through IExtensibleDataObject, not through a DataMember.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue false omits the Name element entirely when the value is Nothing, so the
        ''' receiver sees no element rather than a nil one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                ' The test is on reference identity, not text. Assigning a separately built string
                ' with the same text as the current one still raises PropertyChanged, while
                ' assigning Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Value() As String
            Get
                Return Me.ValueField
            End Get
            Set
                ' Same reference check as Name. The field is written before the event fires, so
                ' handlers that read Value see the new text.
                If (Object.ReferenceEquals(Me.ValueField, value) <> true) Then
                    Me.ValueField = value
                    Me.RaisePropertyChanged("Value")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters need no subscriber
        ''' check. The name passed must equal the property name for bindings to refresh the right
        ''' member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One search criterion: the field to match, the text to compare against, and whether the match
    ''' must be exact. Arrays of these make up the criteriaFields of the QueryNPI and QueryNPIStrict
    ''' request bodies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008", Name:="QueryField"),  _
     System.SerializableAttribute()>  _
    Public Class QueryField
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Not marked OptionalField, and its property is IsRequired, so a message without a Field
        ''' element fails to deserialize. Left unset it holds 0, which is NPIFields.NPI, so a
        ''' criterion built without setting Field targets NPI.
        ''' </summary>
        Private FieldField As NPIFields
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ComparisonValueField As String
        
        ''' <summary>
        ''' Defaults to False. Because the property is IsRequired it is always written, so an
        ''' untouched criterion is sent as a non-exact match.
        ''' </summary>
        Private IsExactMatchField As Boolean
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No Order is given, and members without an Order are serialized before ordered ones, so
        ''' Field comes ahead of ComparisonValue (1) and IsExactMatch (2).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Field() As NPIFields
            Get
                Return Me.FieldField
            End Get
            Set
                ' Enum comparison by value: assigning the field already held raises no event.
                If (Me.FieldField.Equals(value) <> true) Then
                    Me.FieldField = value
                    Me.RaisePropertyChanged("Field")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property ComparisonValue() As String
            Get
                Return Me.ComparisonValueField
            End Get
            Set
                ' Same reference check as in Pair. A Nothing ComparisonValue is left out of the
                ' message because of EmitDefaultValue false.
                If (Object.ReferenceEquals(Me.ComparisonValueField, value) <> true) Then
                    Me.ComparisonValueField = value
                    Me.RaisePropertyChanged("ComparisonValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property IsExactMatch() As Boolean
            Get
                Return Me.IsExactMatchField
            End Get
            Set
                ' Boolean equality, so only a real change between True and False notifies
                ' listeners.
                If (Me.IsExactMatchField.Equals(value) <> true) Then
                    Me.IsExactMatchField = value
                    Me.RaisePropertyChanged("IsExactMatch")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the Query operation. IsWrapped false adds no wrapper element, so the
    ''' body member itself becomes the SOAP body's child. That element is named Query by
    ''' MessageBodyMember, not by this class's name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryRequest
        
        ''' <summary>
        ''' A public field, not a property. The flattened Query overload on the client always
        ''' assigns a fresh body here before sending.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="Query", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' For callers that build the body themselves and call the message-level Query method
        ''' directly.
        ''' </summary>
        Public Sub New(ByVal Body As QueryRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Contents of the Query element. The three strings go out in Order 0, 1 and 2, and each one is
    ''' omitted when Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Type As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public QueryString As String
        
        ''' <summary>
        ''' Sent like the other strings: a Nothing token produces no Token element at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Token As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order matches the serialized Order and the order in which the flattened Query
        ''' overload fills the fields.
        ''' </summary>
        Public Sub New(ByVal Type As String, ByVal QueryString As String, ByVal Token As String)
            MyBase.New
            Me.Type = Type
            Me.QueryString = QueryString
            Me.Token = Token
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped response message; the serializer fills Body from the body element named
    ''' QueryResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryResponse", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Result array and error text of Query. Either can be missing from a reply, because a Nothing
    ''' member is not written, and a missing element deserializes to Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryResponseBody
        
        ''' <summary>
        ''' Nothing, not an empty array, when the reply has no QueryResult element. Callers should
        ''' test for Nothing before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public QueryResult() As WebServiceResult
        
        ''' <summary>
        ''' Brackets escape the Error keyword. The flattened Query overload copies this text into
        ''' its ByRef Error argument.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public [Error] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal QueryResult() As WebServiceResult, ByVal [Error] As String)
            MyBase.New
            Me.QueryResult = QueryResult
            Me.Error = [Error]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for QueryItem, unwrapped like QueryRequest, with the body element named
    ''' QueryItem.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryItemRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryItem", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryItemRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryItemRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as QueryRequestBody, except the middle string is SearchRequest, still at Order 1
    ''' between Type and Token.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryItemRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Type As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public SearchRequest As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Token As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Type As String, ByVal SearchRequest As String, ByVal Token As String)
            MyBase.New
            Me.Type = Type
            Me.SearchRequest = SearchRequest
            Me.Token = Token
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped response message for QueryItem, read from the body element named
    ''' QueryItemResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryItemResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryItemResponse", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryItemResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryItemResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the Query reply, QueryItemResult is a single WebServiceResult, not an array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryItemResponseBody
        
        ''' <summary>
        ''' Nothing when the reply carries no result element, for example alongside an error text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public QueryItemResult As WebServiceResult
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public [Error] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal QueryItemResult As WebServiceResult, ByVal [Error] As String)
            MyBase.New
            Me.QueryItemResult = QueryItemResult
            Me.Error = [Error]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for QueryNPI, with the body element named QueryNPI.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryNPIRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryNPI", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryNPIRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryNPIRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Criteria and paging for QueryNPI. Element names follow the member names, so these lower-case
    ''' names are part of the message format.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryNPIRequestBody
        
        ''' <summary>
        ''' Omitted when Nothing. An empty array is not a default value, so it is still written, as
        ''' an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public criteriaFields() As QueryField
        
        ''' <summary>
        ''' Without EmitDefaultValue false, pageNo and pageSize are always written, even when 0, so
        ''' the service always receives explicit paging values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public pageNo As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public pageSize As Integer
        
        ''' <summary>
        ''' Lower-case token here and Token in the Query and QueryItem bodies are different element
        ''' names on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public token As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal criteriaFields() As QueryField, ByVal pageNo As Integer, ByVal pageSize As Integer, ByVal token As String)
            MyBase.New
            Me.criteriaFields = criteriaFields
            Me.pageNo = pageNo
            Me.pageSize = pageSize
            Me.token = token
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped response message for QueryNPI, read from the body element named QueryNPIResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryNPIResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryNPIResponse", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryNPIResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryNPIResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Result array and error text for QueryNPI. Because error is lower case, only a reply element
    ''' named error fills it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryNPIResponseBody
        
        ''' <summary>
        ''' Nothing when the reply has no result element; the flattened client overload returns it
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public QueryNPIResult() As WebServiceResult
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public [error] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal QueryNPIResult() As WebServiceResult, ByVal [error] As String)
            MyBase.New
            Me.QueryNPIResult = QueryNPIResult
            Me.error = [error]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for QueryNPIStrict, with the body element named QueryNPIStrict.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryNPIStrictRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryNPIStrict", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryNPIStrictRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryNPIStrictRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same as QueryNPIRequestBody plus orderField at Order 1, which moves pageNo, pageSize and
    ''' token to Orders 2 to 4.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryNPIStrictRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public criteriaFields() As QueryField
        
        ''' <summary>
        ''' An enum with no EmitDefaultValue setting, so it is always sent. Left unset it is
        ''' NPIFields.NPI.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public orderField As NPIFields
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public pageNo As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public pageSize As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public token As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal criteriaFields() As QueryField, ByVal orderField As NPIFields, ByVal pageNo As Integer, ByVal pageSize As Integer, ByVal token As String)
            MyBase.New
            Me.criteriaFields = criteriaFields
            Me.orderField = orderField
            Me.pageNo = pageNo
            Me.pageSize = pageSize
            Me.token = token
        End Sub
    End Class
    
    ''' <summary>
    ''' Unwrapped response message for QueryNPIStrict, read from the body element named
    ''' QueryNPIStrictResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class QueryNPIStrictResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Name]:="QueryNPIStrictResponse", [Namespace]:="http://PrireNia.com/webservice/2008", Order:=0)>  _
        Public Body As QueryNPIStrictResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As QueryNPIStrictResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as QueryNPIResponseBody, including the lower-case error member, with the result
    ''' array under its own element name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008")>  _
    Public Class QueryNPIStrictResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public QueryNPIStrictResult() As WebServiceResult
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public [error] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal QueryNPIStrictResult() As WebServiceResult, ByVal [error] As String)
            MyBase.New
            Me.QueryNPIStrictResult = QueryNPIStrictResult
            Me.error = [error]
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy for wspHVLookupSoap built on ClientBase, which owns the channel and its open and close
    ''' lifetime. The constructors only choose how the binding and endpoint address are found.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class wspHVLookupSoapClient
        Inherits System.ServiceModel.ClientBase(Of TalviLix.PrireNia.wspHVLookupSoap)
        Implements TalviLix.PrireNia.wspHVLookupSoap
        
        ''' <summary>
        ''' Uses the client endpoint configured for this contract. ClientBase throws when
        ''' configuration holds no matching endpoint, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration, for when several endpoints carry
        ''' this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviours but replaces its address with the
        ''' given URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code from the given binding and address, without reading
        ''' endpoint configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level operation: passes the request unchanged to the ClientBase channel and
        ''' returns the raw response message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Overloads Function Query(ByVal request As TalviLix.PrireNia.QueryRequest) As TalviLix.PrireNia.QueryResponse Implements TalviLix.PrireNia.wspHVLookupSoap.Query
            Return MyBase.Channel.Query(request)
        End Function
        
        ''' <summary>
        ''' Flattened form of Query. It copies the three strings into a new body, sends the message,
        ''' then splits the reply into the returned array and the ByRef Error text.
        ''' </summary>
        Public Overloads Function Query(ByVal Type As String, ByVal QueryString As String, ByVal Token As String, <System.Runtime.InteropServices.OutAttribute()> ByRef [Error] As String) As TalviLix.PrireNia.WebServiceResult()
            Dim inValue As TalviLix.PrireNia.QueryRequest = New TalviLix.PrireNia.QueryRequest()
            inValue.Body = New TalviLix.PrireNia.QueryRequestBody()
            inValue.Body.Type = Type
            inValue.Body.QueryString = QueryString
            inValue.Body.Token = Token
            ' The cast routes the call through the interface implementation above, so both Query
            ' overloads send through the same message-level method.
            Dim retVal As TalviLix.PrireNia.QueryResponse = CType(Me,TalviLix.PrireNia.wspHVLookupSoap).Query(inValue)
            ' Error is set before returning. After the call the caller holds both the result array
            ' and the service's error text, and either may be Nothing.
            [Error] = retVal.Body.[Error]
            Return retVal.Body.QueryResult
        End Function
        
        ''' <summary>
        ''' Message-level QueryItem: forwards the request message to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Overloads Function QueryItem(ByVal request As TalviLix.PrireNia.QueryItemRequest) As TalviLix.PrireNia.QueryItemResponse Implements TalviLix.PrireNia.wspHVLookupSoap.QueryItem
            Return MyBase.Channel.QueryItem(request)
        End Function
        
        ''' <summary>
        ''' Same steps as the flattened Query, but the reply holds a single WebServiceResult.
        ''' </summary>
        Public Overloads Function QueryItem(ByVal Type As String, ByVal SearchRequest As String, ByVal Token As String, <System.Runtime.InteropServices.OutAttribute()> ByRef [Error] As String) As TalviLix.PrireNia.WebServiceResult
            Dim inValue As TalviLix.PrireNia.QueryItemRequest = New TalviLix.PrireNia.QueryItemRequest()
            inValue.Body = New TalviLix.PrireNia.QueryItemRequestBody()
            inValue.Body.Type = Type
            inValue.Body.SearchRequest = SearchRequest
            inValue.Body.Token = Token
            Dim retVal As TalviLix.PrireNia.QueryItemResponse = CType(Me,TalviLix.PrireNia.wspHVLookupSoap).QueryItem(inValue)
            [Error] = retVal.Body.[Error]
            Return retVal.Body.QueryItemResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Overloads Function QueryNPI(ByVal request As TalviLix.PrireNia.QueryNPIRequest) As TalviLix.PrireNia.QueryNPIResponse Implements TalviLix.PrireNia.wspHVLookupSoap.QueryNPI
            Return MyBase.Channel.QueryNPI(request)
        End Function
        
        ''' <summary>
        ''' Flattened QueryNPI. The criteria array reference is stored in the body without being
        ''' copied, and the paging values are always sent, including zeros.
        ''' </summary>
        Public Overloads Function QueryNPI(ByVal criteriaFields() As TalviLix.PrireNia.QueryField, ByVal pageNo As Integer, ByVal pageSize As Integer, ByVal token As String, <System.Runtime.InteropServices.OutAttribute()> ByRef [error] As String) As TalviLix.PrireNia.WebServiceResult()
            Dim inValue As TalviLix.PrireNia.QueryNPIRequest = New TalviLix.PrireNia.QueryNPIRequest()
            inValue.Body = New TalviLix.PrireNia.QueryNPIRequestBody()
            inValue.Body.criteriaFields = criteriaFields
            inValue.Body.pageNo = pageNo
            inValue.Body.pageSize = pageSize
            inValue.Body.token = token
            Dim retVal As TalviLix.PrireNia.QueryNPIResponse = CType(Me,TalviLix.PrireNia.wspHVLookupSoap).QueryNPI(inValue)
            ' Reads the lower-case error member of QueryNPIResponseBody into the caller's ByRef
            ' argument.
            [error] = retVal.Body.[error]
            Return retVal.Body.QueryNPIResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Overloads Function QueryNPIStrict(ByVal request As TalviLix.PrireNia.QueryNPIStrictRequest) As TalviLix.PrireNia.QueryNPIStrictResponse Implements TalviLix.PrireNia.wspHVLookupSoap.QueryNPIStrict
            Return MyBase.Channel.QueryNPIStrict(request)
        End Function
        
        ''' <summary>
        ''' Like the flattened QueryNPI, with orderField passed as an extra NPIFields argument and
        ''' always serialized.
        ''' </summary>
        Public Overloads Function QueryNPIStrict(ByVal criteriaFields() As TalviLix.PrireNia.QueryField, ByVal orderField As TalviLix.PrireNia.NPIFields, ByVal pageNo As Integer, ByVal pageSize As Integer, ByVal token As String, <System.Runtime.InteropServices.OutAttribute()> ByRef [error] As String) As TalviLix.PrireNia.WebServiceResult()
            Dim inValue As TalviLix.PrireNia.QueryNPIStrictRequest = New TalviLix.PrireNia.QueryNPIStrictRequest()
            inValue.Body = New TalviLix.PrireNia.QueryNPIStrictRequestBody()
            inValue.Body.criteriaFields = criteriaFields
            inValue.Body.orderField = orderField
            inValue.Body.pageNo = pageNo
            inValue.Body.pageSize = pageSize
            inValue.Body.token = token
            Dim retVal As TalviLix.PrireNia.QueryNPIStrictResponse = CType(Me,TalviLix.PrireNia.wspHVLookupSoap).QueryNPIStrict(inValue)
            [error] = retVal.Body.[error]
            Return retVal.Body.QueryNPIStrictResult
        End Function
    End Class
    
    ''' <summary>
    ''' Field selector used by QueryField.Field and by the orderField of QueryNPIStrict. EnumMember
    ''' serializes each value by member name, so renaming a member changes the text sent, while the
    ''' numbers matter only in code. Zero, NPI, is the value any unset field of this type holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008", Name:="NPIFields")>  _
    Public Enum NPIFields
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NPI = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Phone = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Fax = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FirstName = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LastName = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OrganizationName = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OtherOrganizationName = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Address1 = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Address2 = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Zip = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        City = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        State = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IndividualOrganizationCode = 12
    End Enum
    
    ''' <summary>
    ''' Service contract. Its ConfigurationName is the contract name an endpoint element in
    ''' configuration must carry for this proxy to find it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008", ConfigurationName:="PrireNia.wspHVLookupSoap")>  _
    Public Interface wspHVLookupSoap
        
        ''' <summary>
        ''' Action sets the SOAP action of the request; ReplyAction "*" accepts a reply with any
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://PrireNia.com/webservice/2008/Query", ReplyAction:="*")>  _
        Function Query(ByVal request As TalviLix.PrireNia.QueryRequest) As TalviLix.PrireNia.QueryResponse
        
        ''' <summary>
        ''' Same pattern for QueryItem: a fixed request action, and any reply action accepted.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://PrireNia.com/webservice/2008/QueryItem", ReplyAction:="*")>  _
        Function QueryItem(ByVal request As TalviLix.PrireNia.QueryItemRequest) As TalviLix.PrireNia.QueryItemResponse
        
        ''' <summary>
        ''' QueryNPI sends criteria and paging; its reply carries an array of results plus error
        ''' text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://PrireNia.com/webservice/2008/QueryNPI", ReplyAction:="*")>  _
        Function QueryNPI(ByVal request As TalviLix.PrireNia.QueryNPIRequest) As TalviLix.PrireNia.QueryNPIResponse
        
        ''' <summary>
        ''' QueryNPIStrict adds an ordering field to the QueryNPI request and otherwise matches it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://PrireNia.com/webservice/2008/QueryNPIStrict", ReplyAction:="*")>  _
        Function QueryNPIStrict(ByVal request As TalviLix.PrireNia.QueryNPIStrictRequest) As TalviLix.PrireNia.QueryNPIStrictResponse
    End Interface
End Namespace
