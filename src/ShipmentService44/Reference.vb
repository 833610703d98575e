Namespace ShipmentService44

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/Authentication/2.0")>  _
    Partial Public Class authentication
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Login data sent as the SOAP header of every storeOrders call, not in the body. Being
        ''' partial, the class can be extended in a separate file that survives regenerating this
        ''' reference.
        ''' </summary>
        Private delisIdField As String

        Private authTokenField As String

        Private messageLanguageField As String

        ''' <summary>
        ''' Order 0 to 2 fixes the element sequence delisId, authToken, messageLanguage. Unqualified
        ''' writes these child elements without a namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property delisId() As String
            Get
                Return Me.delisIdField
            End Get
            Set
                ' Every assignment raises PropertyChanged, even when the value does not change.
                Me.delisIdField = value
                Me.RaisePropertyChanged("delisId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property authToken() As String
            Get
                Return Me.authTokenField
            End Get
            Set
                Me.authTokenField = value
                Me.RaisePropertyChanged("authToken")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property messageLanguage() As String
            Get
                Return Me.messageLanguageField
            End Get
            Set
                Me.messageLanguageField = value
                Me.RaisePropertyChanged("messageLanguage")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class storeOrdersRequest

        ''' <summary>
        ''' MessageHeader puts authentication into the SOAP header under the Authentication/2.0
        ''' namespace, while storeOrders goes into the body under ShipmentService/4.4. With
        ''' IsWrapped false, no extra wrapper element surrounds the body member.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute(Namespace:="http://dpd.com/common/service/types/Authentication/2.0")>  _
        Public authentication As authentication

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4", Order:=0)>  _
        Public storeOrders As storeOrders

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Both parts are stored as references; nothing is copied or checked for Nothing.
        ''' </summary>
        Public Sub New(ByVal authentication As authentication, ByVal storeOrders As storeOrders)
            MyBase.New
            Me.authentication = authentication
            Me.storeOrders = storeOrders
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class storeOrdersResponse1

        ''' <summary>
        ''' The response body is likewise unwrapped. The convenience client overload hands back only
        ''' this inner storeOrdersResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4", Order:=0)>  _
        Public storeOrdersResponse As storeOrdersResponse

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal storeOrdersResponse As storeOrdersResponse)
            MyBase.New
            Me.storeOrdersResponse = storeOrdersResponse
        End Sub
    End Class

    ''' <summary>
    ''' Enum members are serialized by name, so renaming a member changes the value on the wire. PDF
    ''' is the one requested by the program.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum OutputFormatType

        PDF

        ZPL

        DPL

        PDL

        BARCODE_IMAGE

        MULTIPAGE_IMAGE
    End Enum

    ''' <summary>
    ''' ConfigurationName is the contract name looked up in the application configuration. The
    ''' parameterless client constructor needs exactly one endpoint for it there, otherwise it
    ''' throws InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://dpd.com/common/service/ShipmentService/4.4", ConfigurationName:="ShipmentService44.ShipmentService_4_4")>  _
    Public Interface ShipmentService_4_4

        ''' <summary>
        ''' ReplyAction "*" accepts a reply with any action. The FaultContract lets an
        ''' authenticationFault arrive as FaultException(Of authenticationFault), whose Detail the
        ''' error handler reads. SupportFaults makes XmlSerializer, not DataContractSerializer, read
        ''' that detail.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://dpd.com/common/service/ShipmentService/4.4/storeOrders", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(authenticationFault), Action:="http://dpd.com/common/service/ShipmentService/4.4/storeOrders", Name:="authenticationFault", Namespace:="http://dpd.com/common/service/types/Authentication/2.0"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function storeOrders(ByVal request As storeOrdersRequest) As storeOrdersResponse1

        <System.ServiceModel.OperationContractAttribute(Action:="http://dpd.com/common/service/ShipmentService/4.4/storeOrders", ReplyAction:="*")>  _
        Function storeOrdersAsync(ByVal request As storeOrdersRequest) As System.Threading.Tasks.Task(Of storeOrdersResponse1)
    End Interface

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum addressWithTypeAddressType

        PRV

        COM
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum generalShipmentDataProduct

        CL

        E830

        E10

        E12

        E18

        IE2

        MAIL

        MAX

        PL

        PM4
    End Enum

    ''' <summary>
    ''' XmlEnum supplies the wire text where it is not a valid identifier: Item0A is sent as "0A",
    ''' Item1A1 as "1A1".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum hazardousPackingCode

        <System.Xml.Serialization.XmlEnumAttribute("0A")>  _
        Item0A

        <System.Xml.Serialization.XmlEnumAttribute("0A1")>  _
        Item0A1

        <System.Xml.Serialization.XmlEnumAttribute("0A2")>  _
        Item0A2

        <System.Xml.Serialization.XmlEnumAttribute("1A")>  _
        Item1A

        <System.Xml.Serialization.XmlEnumAttribute("1A1")>  _
        Item1A1

        <System.Xml.Serialization.XmlEnumAttribute("1A2")>  _
        Item1A2

        <System.Xml.Serialization.XmlEnumAttribute("1B")>  _
        Item1B

        <System.Xml.Serialization.XmlEnumAttribute("1B1")>  _
        Item1B1

        <System.Xml.Serialization.XmlEnumAttribute("1B2")>  _
        Item1B2

        <System.Xml.Serialization.XmlEnumAttribute("1H")>  _
        Item1H

        <System.Xml.Serialization.XmlEnumAttribute("1H1")>  _
        Item1H1

        <System.Xml.Serialization.XmlEnumAttribute("1H2")>  _
        Item1H2

        <System.Xml.Serialization.XmlEnumAttribute("3A")>  _
        Item3A

        <System.Xml.Serialization.XmlEnumAttribute("3A1")>  _
        Item3A1

        <System.Xml.Serialization.XmlEnumAttribute("3A2")>  _
        Item3A2

        <System.Xml.Serialization.XmlEnumAttribute("3B")>  _
        Item3B

        <System.Xml.Serialization.XmlEnumAttribute("3B1")>  _
        Item3B1

        <System.Xml.Serialization.XmlEnumAttribute("3B2")>  _
        Item3B2

        <System.Xml.Serialization.XmlEnumAttribute("3H")>  _
        Item3H

        <System.Xml.Serialization.XmlEnumAttribute("3H1")>  _
        Item3H1

        <System.Xml.Serialization.XmlEnumAttribute("3H2")>  _
        Item3H2

        <System.Xml.Serialization.XmlEnumAttribute("4A")>  _
        Item4A

        <System.Xml.Serialization.XmlEnumAttribute("4B")>  _
        Item4B

        <System.Xml.Serialization.XmlEnumAttribute("4D")>  _
        Item4D

        <System.Xml.Serialization.XmlEnumAttribute("4G")>  _
        Item4G

        <System.Xml.Serialization.XmlEnumAttribute("4H")>  _
        Item4H

        <System.Xml.Serialization.XmlEnumAttribute("4H1")>  _
        Item4H1

        <System.Xml.Serialization.XmlEnumAttribute("4H2")>  _
        Item4H2

        <System.Xml.Serialization.XmlEnumAttribute("5H")>  _
        Item5H

        <System.Xml.Serialization.XmlEnumAttribute("5M")>  _
        Item5M

        <System.Xml.Serialization.XmlEnumAttribute("6H")>  _
        Item6H
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum hazardousTunnelRestrictionCode

        A

        B

        C

        D

        E
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum internationalCustomsTerms

        ''' <summary>
        ''' The leading zero is part of the wire value: Item05 is sent as "05".
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("01")>  _
        Item01

        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02

        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03

        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05

        <System.Xml.Serialization.XmlEnumAttribute("06")>  _
        Item06

        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum internationalLinehaul

        AI

        RO
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum parcelFunction

        LOCKDZB

        LOCKASG

        LOCKEVM

        LOCKSHOP

        LOCKTV

        LOCKZBK
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum printOptionPaperFormat

        A4

        A6

        A7
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum printerConnectionType

        SERIAL

        PARALLEL
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum productAndServiceDataOrderType

        consignment

        ''' <summary>
        ''' These wire values contain spaces: collectionrequestorder is sent as "collection request
        ''' order". consignment, the one used by the program, has no XmlEnum and is sent by its
        ''' name.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("collection request order")>  _
        collectionrequestorder

        <System.Xml.Serialization.XmlEnumAttribute("pickup information")>  _
        pickupinformation
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum startPosition

        UPPER_LEFT

        UPPER_RIGHT

        LOWER_LEFT

        LOWER_RIGHT
    End Enum

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class ShipmentService_4_4Client
        Inherits System.ServiceModel.ClientBase(Of FenmeTo.ShipmentService44.ShipmentService_4_4)
        Implements FenmeTo.ShipmentService44.ShipmentService_4_4

        ''' <summary>
        ''' Takes endpoint and binding from the configuration entry named by ConfigurationName. The
        ''' other constructors take the endpoint name, the address or the binding explicitly.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function storeOrders(ByVal request As storeOrdersRequest) As storeOrdersResponse1 Implements ShipmentService_4_4.storeOrders
            ' A fault reply surfaces here as an exception, so nothing is returned in that case.
            Return MyBase.Channel.storeOrders(request)
        End Function

        ''' <summary>
        ''' Convenience overload used by the program. It wraps header and body into one
        ''' storeOrdersRequest and returns only the inner response. The parameter is named
        ''' storeOrders1 because in a VB Function the function name already stands for the return
        ''' variable.
        ''' </summary>
        Public Function storeOrders(ByVal authentication As authentication, ByVal storeOrders1 As storeOrders) As storeOrdersResponse
            Dim inValue As storeOrdersRequest = New storeOrdersRequest()
            inValue.authentication = authentication
            inValue.storeOrders = storeOrders1
            ' The cast to the interface calls the request-based implementation, not this overload.
            Dim retVal As storeOrdersResponse1 = CType(Me,FenmeTo.ShipmentService44.ShipmentService_4_4).storeOrders(inValue)
            Return retVal.storeOrdersResponse
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function storeOrdersAsync(ByVal request As storeOrdersRequest) As System.Threading.Tasks.Task(Of storeOrdersResponse1) Implements ShipmentService_4_4.storeOrdersAsync
            Return MyBase.Channel.storeOrdersAsync(request)
        End Function

        ''' <summary>
        ''' Unlike the synchronous overload, this returns the wrapper response task, so callers
        ''' unwrap storeOrdersResponse themselves.
        ''' </summary>
        Public Function storeOrdersAsync(ByVal authentication As authentication, ByVal storeOrders As storeOrders) As System.Threading.Tasks.Task(Of storeOrdersResponse1)
            Dim inValue As storeOrdersRequest = New storeOrdersRequest()
            inValue.authentication = authentication
            inValue.storeOrders = storeOrders
            Return CType(Me,FenmeTo.ShipmentService44.ShipmentService_4_4).storeOrdersAsync(inValue)
        End Function
    End Class
End Namespace
