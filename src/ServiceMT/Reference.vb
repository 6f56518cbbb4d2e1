' Defines the data contract and client proxy for a WCF service that receives response messages.
' MindsResponseDTO carries comment, message id and response strings. Its setters raise
' PropertyChanged, and ExtensionData keeps members this contract does not know so they survive a
' round trip. ServiceMTmessageIntegratorClient extends ClientBase: its constructors select the
' endpoint from configuration or from an explicit binding and address. SetMindsResponse forwards
' the DTO through the channel and returns the service's string reply.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace ServiceMT

    ''' <summary>
    ''' The contract name and namespace must match the service's so the serializer maps the XML
    ''' elements onto this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MindsResponseDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/WcfMTmessageIntegratorLib.DataObjects")>  _
    Public Class MindsResponseDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps extension data out of runtime serialization, while the data contract
        ''' serializer fills it through IExtensibleDataObject.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets older payloads that lack this member still deserialize.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CommentsField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MtMessageIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Comments() As String
            Get
                Return Me.CommentsField
            End Get
            Set
                ' ReferenceEquals compares references, not text. Assigning an equal but distinct
                ' string still raises the event, while assigning the same instance again does not.
                If (Object.ReferenceEquals(Me.CommentsField, value) <> true) Then
                    Me.CommentsField = value
                    Me.RaisePropertyChanged("Comments")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MtMessageId() As String
            Get
                Return Me.MtMessageIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MtMessageIdField, value) <> true) Then
                    Me.MtMessageIdField = value
                    Me.RaisePropertyChanged("MtMessageId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Response() As String
            Get
                Return Me.ResponseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResponseField, value) <> true) Then
                    Me.ResponseField = value
                    Me.RaisePropertyChanged("Response")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ServiceMTmessageIntegratorClient
        Inherits System.ServiceModel.ClientBase(Of CLIENTE.ServiceMT.IServiceMTmessageIntegrator)
        Implements CLIENTE.ServiceMT.IServiceMTmessageIntegrator
        
        ''' <summary>
        ''' Takes the endpoint for the contract from the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address replaces the address given in the named configuration entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration at all; binding and address fully define the endpoint.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function SetMindsResponse(ByVal mindsResponse As CLIENTE.ServiceMT.MindsResponseDTO) As String Implements CLIENTE.ServiceMT.IServiceMTmessageIntegrator.SetMindsResponse
            ' Channel is opened on first use. The call waits for the reply, and service faults or
            ' communication failures surface as exceptions.
            Return MyBase.Channel.SetMindsResponse(mindsResponse)
        End Function
    End Class
End Namespace
