' A data contract for one lookup result from the service: a Type string, a Key string and a
' ResultSet array of Pair entries. The serializer writes these members in the order Type, Key,
' ResultSet, and leaves out any that are Nothing. Each setter raises PropertyChanged only when the
' new value is a different reference. ExtensionData carries unrecognised elements so that they
' survive a round trip.
Namespace PrireNia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.SerializableAttribute(), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://PrireNia.com/webservice/2008", Name:="WebServiceResult")>  _
    Public Class WebServiceResult
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this buffer of undeclared elements out of binary serialization,
        ''' which SerializableAttribute would otherwise include.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept streams that lack this field, leaving
        ''' it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private KeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultSetField() As Pair
        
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
        ''' EmitDefaultValue false means a Nothing Type is omitted from the message instead of being
        ''' written as nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Type() As String
            Get
                Return Me.TypeField
            End Get
            Set
                ' ReferenceEquals compares instances, not text. Assigning an equal but distinct
                ' string still raises PropertyChanged, while assigning the same instance again
                ' does not.
                If (Object.ReferenceEquals(Me.TypeField, value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places Key after Type. MainForm prints it as the "Code:" line.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property Key() As String
            Get
                Return Me.KeyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.KeyField, value) <> true) Then
                    Me.KeyField = value
                    Me.RaisePropertyChanged("Key")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 puts ResultSet last. MainForm reads each Pair's Name and Value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property ResultSet() As Pair()
            Get
                Return Me.ResultSetField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResultSetField, value) <> true) Then
                    Me.ResultSetField = value
                    Me.RaisePropertyChanged("ResultSet")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this
        ''' unconditionally.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
