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

        ''' <summary>
        ''' Backing store for authToken, the second child of the header. A Nothing value makes
        ''' XmlSerializer leave the element out of the header rather than write an empty one.
        ''' Nothing here checks the string before it is sent.
        ''' </summary>
        Private authTokenField As String

        ''' <summary>
        ''' Backing store for messageLanguage, the third and last header child. Whatever string is
        ''' stored goes out unchanged as element text, and a Nothing value omits the element.
        ''' </summary>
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
                ' The literal must match the property name exactly. If the property were renamed
                ' without updating this string, listeners that filter by name would miss the
                ' change.
                Me.RaisePropertyChanged("delisId")
            End Set
        End Property

        ''' <summary>
        ''' Once any member of a class carries Order, XmlSerializer requires Order on every
        ''' serialized member. A new header element added here therefore needs its own Order value,
        ''' or building the serializer throws InvalidOperationException.
        ''' </summary>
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

        ''' <summary>
        ''' Order 2 puts messageLanguage after authToken in the header. Renumbering these three
        ''' values reorders the elements the receiver sees, even though the property declarations
        ''' stay where they are.
        ''' </summary>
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

        ''' <summary>
        ''' Each subscriber's delegate is held by this instance. A long-lived authentication object
        ''' reused for many calls therefore keeps its handlers, and whatever they reference,
        ''' reachable.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so code in another part of this partial class or in a subclass can raise the
        ''' event with any name. VB's RaiseEvent does nothing when no handler is attached, so
        ''' setters cost little without subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the thread doing the assignment. If a handler throws,
            ' the exception leaves the property setter, but the backing field already holds the
            ' new value by then.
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

        ''' <summary>
        ''' storeOrders is the only body member, so with an unwrapped contract it becomes the single
        ''' element of the SOAP body, qualified by the ShipmentService 4.4 types namespace given
        ''' here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4", Order:=0)>  _
        Public storeOrders As storeOrders

        ''' <summary>
        ''' Leaves both members Nothing so they can be assigned one at a time afterwards. The
        ''' convenience client overloads build the request exactly that way.
        ''' </summary>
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

        ''' <summary>
        ''' Leaves storeOrdersResponse as Nothing until something assigns it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Wraps an existing inner response by reference; the object passed in becomes the member
        ''' itself.
        ''' </summary>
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

        ''' <summary>
        ''' PDF is declared first, so its underlying value is 0 and it is what any unset
        ''' OutputFormatType field holds. A newly created printOption therefore asks for PDF until
        ''' outputFormat is assigned.
        ''' </summary>
        PDF

        ''' <summary>
        ''' Underlying values follow declaration order, from PDF as 0 to MULTIPAGE_IMAGE as 5. Only
        ''' names reach the wire, but inserting a member above PDF would change what every unset
        ''' outputFormat sends.
        ''' </summary>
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

        ''' <summary>
        ''' Uses the same Action as storeOrders, so WCF treats this Task-returning method as the
        ''' asynchronous form of that one operation rather than as a second operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://dpd.com/common/service/ShipmentService/4.4/storeOrders", ReplyAction:="*")>  _
        Function storeOrdersAsync(ByVal request As storeOrdersRequest) As System.Threading.Tasks.Task(Of storeOrdersResponse1)
    End Interface

    ''' <summary>
    ''' AnonymousType marks this as the inline type of an element in the schema rather than a named
    ''' type. PRV is member 0 and COM member 1, and each is sent by its name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum addressWithTypeAddressType

        PRV

        COM
    End Enum

    ''' <summary>
    ''' generalShipmentData.product has no Specified companion, so it is always written. A shipment
    ''' whose product was never assigned goes out as CL, the member with value 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum generalShipmentDataProduct

        CL

        ''' <summary>
        ''' These names start with a letter and are valid identifiers, so they need no XmlEnum and
        ''' travel exactly as spelled; E830 is sent as "E830".
        ''' </summary>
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

        ''' <summary>
        ''' VB identifiers cannot start with a digit, which is why each member carries an Item
        ''' prefix. Code must therefore compare against the member, such as Item4G, never against
        ''' the text "4G".
        ''' </summary>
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

        ''' <summary>
        ''' Item6H is the last of 31 members, with underlying value 30. Integers bear no relation to
        ''' the wire text: CType(6, hazardousPackingCode) yields Item1B, and nothing that begins
        ''' with 6.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("6H")>  _
        Item6H
    End Enum

    ''' <summary>
    ''' Five single-letter members sent by name. A field of this type that was never assigned holds
    ''' A, value 0.
    ''' </summary>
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

    ''' <summary>
    ''' Underlying values run 0 to 5 by declaration order and differ from the wire text. Item05 is 3
    ''' and Item07 is 5, so casting the integer 5 yields Item07, not Item05.
    ''' </summary>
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

        ''' <summary>
        ''' A cast from an integer outside 0 to 5 gives a value that matches no member.
        ''' XmlSerializer cannot map such a value to text and throws InvalidOperationException when
        ''' it writes the request.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
    End Enum

    ''' <summary>
    ''' AI is member 0 and RO member 1; both are sent by name with no XmlEnum mapping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum internationalLinehaul

        AI

        RO
    End Enum

    ''' <summary>
    ''' Six members, all sent by their names; LOCKDZB holds value 0 and is what an unassigned field
    ''' of this type contains.
    ''' </summary>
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

    ''' <summary>
    ''' A4 is member 0, but printOption writes paperFormat only when paperFormatSpecified is True.
    ''' This default therefore never reaches the wire by itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum printOptionPaperFormat

        A4

        A6

        A7
    End Enum

    ''' <summary>
    ''' SERIAL is 0 and PARALLEL is 1, and both travel as their names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Public Enum printerConnectionType

        SERIAL

        PARALLEL
    End Enum

    ''' <summary>
    ''' productAndServiceData.orderType has no Specified flag, so it is always written. An
    ''' unassigned orderType is sent as consignment, member 0.
    ''' </summary>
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

        ''' <summary>
        ''' The wire text keeps its space. Reading a reply uses the same mapping backwards, so
        ''' "pickup information" becomes pickupinformation, while any other text fails
        ''' deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("pickup information")>  _
        pickupinformation
    End Enum

    ''' <summary>
    ''' Unlike most enums here this one is not anonymous: it is a named schema type. printOption's
    ''' property of the same name uses it, and it is written only when startPositionSpecified is
    ''' True.
    ''' </summary>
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
            ' Constructing the client does not contact the service. ClientBase opens the channel
            ' on the first call, or earlier if Open is called explicitly.
            MyBase.New
        End Sub

        ''' <summary>
        ''' Picks one endpoint element by its name, which is how a caller chooses among several
        ''' configured endpoints for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' The binding and behaviors still come from the named configuration entry. Only the
        ''' address is replaced by this string, so one entry can serve several hosts.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Same as the string form, but the EndpointAddress object can also carry identity and
        ''' address headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration at all: both the binding and the address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Advanced hides this overload from IntelliSense by default, leaving the overload that
        ''' takes authentication and storeOrders as the visible entry point.
        ''' </summary>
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
            ' A new request wrapper is built for each call, so the client itself keeps no per-call
            ' state between calls.
            Dim inValue As storeOrdersRequest = New storeOrdersRequest()
            inValue.authentication = authentication
            ' The arguments are stored by reference: the objects built by the caller are the ones
            ' serialized, with no intermediate copy.
            inValue.storeOrders = storeOrders1
            ' The cast to the interface calls the request-based implementation, not this overload.
            Dim retVal As storeOrdersResponse1 = CType(Me,FenmeTo.ShipmentService44.ShipmentService_4_4).storeOrders(inValue)
            ' The reply's body element is handed back as is. If the reply carried no such element
            ' the member is Nothing, so callers reading orderResult should check before
            ' dereferencing.
            Return retVal.storeOrdersResponse
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function storeOrdersAsync(ByVal request As storeOrdersRequest) As System.Threading.Tasks.Task(Of storeOrdersResponse1) Implements ShipmentService_4_4.storeOrdersAsync
            ' Returns the channel's task without awaiting it, so no continuation runs inside the
            ' client and the caller decides where the reply is consumed.
            Return MyBase.Channel.storeOrdersAsync(request)
        End Function

        ''' <summary>
        ''' Unlike the synchronous overload, this returns the wrapper response task, so callers
        ''' unwrap storeOrdersResponse themselves.
        ''' </summary>
        Public Function storeOrdersAsync(ByVal authentication As authentication, ByVal storeOrders As storeOrders) As System.Threading.Tasks.Task(Of storeOrdersResponse1)
            ' The parameter can be called storeOrders here because the implicit return variable of
            ' this function is storeOrdersAsync, so no clash arises.
            Dim inValue As storeOrdersRequest = New storeOrdersRequest()
            inValue.authentication = authentication
            inValue.storeOrders = storeOrders
            ' The request is started when this line runs, not when the returned task is first
            ' awaited.
            Return CType(Me,FenmeTo.ShipmentService44.ShipmentService_4_4).storeOrdersAsync(inValue)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class storeOrders
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing value omits the printOptions element, and the orders are then sent without any
        ''' print settings.
        ''' </summary>
        Private printOptionsField As printOptions

        ''' <summary>
        ''' Holds one shipmentServiceData per order. Each array element becomes its own order
        ''' element in the body.
        ''' </summary>
        Private orderField As shipmentServiceData()

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property printOptions() As printOptions
            Get
                Return Me.printOptionsField
            End Get
            Set
                Me.printOptionsField = value
                Me.RaisePropertyChanged("printOptions")
            End Set
        End Property

        ''' <summary>
        ''' Naming the element on an array property makes XmlSerializer write the items as repeated
        ''' order elements directly under storeOrders, with no wrapping element. A Nothing or empty
        ''' array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("order", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property order() As shipmentServiceData()
            Get
                Return Me.orderField
            End Get
            Set
                Me.orderField = value
                ' The event fires only when the whole array is replaced. Changing an element
                ' inside the existing array raises nothing on this object.
                Me.RaisePropertyChanged("order")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every class in this namespace declares its own event and helper, and there is no shared
        ''' base. Any change to how notification works has to be repeated in each class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class printOptions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each element of this array is written as one printOption child of printOptions.
        ''' </summary>
        Private printOptionField As printOption()

        ''' <summary>
        ''' A plain Boolean with no Specified companion, so it is always written and goes out as
        ''' false when never set.
        ''' </summary>
        Private splitByParcelField As Boolean

        ''' <summary>
        ''' The element name equals the item class name, so the items appear as sibling printOption
        ''' elements inside printOptions rather than inside a wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("printOption", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property printOption() As printOption()
            Get
                Return Me.printOptionField
            End Get
            Set
                Me.printOptionField = value
                Me.RaisePropertyChanged("printOption")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property splitByParcel() As Boolean
            Get
                Return Me.splitByParcelField
            End Get
            Set
                Me.splitByParcelField = value
                Me.RaisePropertyChanged("splitByParcel")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is allocated on every assignment, whether or not any
            ' handler is attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class printOption
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' No Specified companion, so outputFormat is always written; see the OutputFormatType
        ''' default.
        ''' </summary>
        Private outputFormatField As OutputFormatType

        Private paperFormatField As printOptionPaperFormat

        ''' <summary>
        ''' Pairs with paperFormat: XmlSerializer writes paperFormat only while this is True, and
        ''' sets it to True when it reads a reply that contains the element.
        ''' </summary>
        Private paperFormatFieldSpecified As Boolean

        Private startPositionField As startPosition

        Private startPositionFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property outputFormat() As OutputFormatType
            Get
                Return Me.outputFormatField
            End Get
            Set
                Me.outputFormatField = value
                Me.RaisePropertyChanged("outputFormat")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property paperFormat() As printOptionPaperFormat
            Get
                Return Me.paperFormatField
            End Get
            Set
                ' Assigning paperFormat does not touch paperFormatSpecified. Setting A6 while the
                ' flag is still False sends no paperFormat at all, so both properties must be
                ' assigned.
                Me.paperFormatField = value
                Me.RaisePropertyChanged("paperFormat")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire; its only effect is whether paperFormat is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property paperFormatSpecified() As Boolean
            Get
                Return Me.paperFormatFieldSpecified
            End Get
            Set
                Me.paperFormatFieldSpecified = value
                Me.RaisePropertyChanged("paperFormatSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 puts startPosition after paperFormat. The property shares its name with its enum
        ''' type, and VB resolves the As clause to the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property startPosition() As startPosition
            Get
                Return Me.startPositionField
            End Get
            Set
                ' The same pairing as paperFormat: a position such as LOWER_RIGHT is sent only
                ' once startPositionSpecified is also True.
                Me.startPositionField = value
                Me.RaisePropertyChanged("startPosition")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property startPositionSpecified() As Boolean
            Get
                Return Me.startPositionFieldSpecified
            End Get
            Set
                Me.startPositionFieldSpecified = value
                Me.RaisePropertyChanged("startPositionSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class shipmentServiceData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing value omits generalShipmentData from the order element entirely.
        ''' </summary>
        Private generalShipmentDataField As generalShipmentData

        ''' <summary>
        ''' Holds one parcel per package of the order, serialized in array order.
        ''' </summary>
        Private parcelsField As parcel()

        Private productAndServiceDataField As productAndServiceData

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property generalShipmentData() As generalShipmentData
            Get
                Return Me.generalShipmentDataField
            End Get
            Set
                Me.generalShipmentDataField = value
                Me.RaisePropertyChanged("generalShipmentData")
            End Set
        End Property

        ''' <summary>
        ''' Each parcel becomes a separate element named parcels, in the plural, with no wrapper.
        ''' Two parcels therefore produce two sibling parcels elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("parcels", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property parcels() As parcel()
            Get
                Return Me.parcelsField
            End Get
            Set
                Me.parcelsField = value
                Me.RaisePropertyChanged("parcels")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 places productAndServiceData after the last parcels element. A Nothing value
        ''' omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property productAndServiceData() As productAndServiceData
            Get
                Return Me.productAndServiceDataField
            End Get
            Set
                Me.productAndServiceDataField = value
                Me.RaisePropertyChanged("productAndServiceData")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class generalShipmentData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The shipment-level references travel as plain strings. No length or format is checked
        ''' before sending.
        ''' </summary>
        Private mpsCustomerReferenceNumber1Field As String

        Private mpsCustomerReferenceNumber2Field As String

        Private identificationNumberField As String

        ''' <summary>
        ''' The depot travels as the string given, without any check.
        ''' </summary>
        Private sendingDepotField As String

        ''' <summary>
        ''' Has no Specified companion, so it is always sent; CL when never assigned.
        ''' </summary>
        Private productField As generalShipmentDataProduct

        ''' <summary>
        ''' A Long with a Specified companion. Without the flag the element is left out even when a
        ''' value is stored.
        ''' </summary>
        Private mpsWeightField As Long

        Private mpsWeightFieldSpecified As Boolean

        ''' <summary>
        ''' Typed as addressWithType, so only that class or a subclass can be assigned here; a plain
        ''' address instance cannot.
        ''' </summary>
        Private senderField As addressWithType

        Private recipientField As addressWithType

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property mpsCustomerReferenceNumber1() As String
            Get
                Return Me.mpsCustomerReferenceNumber1Field
            End Get
            Set
                Me.mpsCustomerReferenceNumber1Field = value
                Me.RaisePropertyChanged("mpsCustomerReferenceNumber1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property mpsCustomerReferenceNumber2() As String
            Get
                Return Me.mpsCustomerReferenceNumber2Field
            End Get
            Set
                Me.mpsCustomerReferenceNumber2Field = value
                Me.RaisePropertyChanged("mpsCustomerReferenceNumber2")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property identificationNumber() As String
            Get
                Return Me.identificationNumberField
            End Get
            Set
                Me.identificationNumberField = value
                Me.RaisePropertyChanged("identificationNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property sendingDepot() As String
            Get
                Return Me.sendingDepotField
            End Get
            Set
                Me.sendingDepotField = value
                Me.RaisePropertyChanged("sendingDepot")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property product() As generalShipmentDataProduct
            Get
                Return Me.productField
            End Get
            Set
                Me.productField = value
                Me.RaisePropertyChanged("product")
            End Set
        End Property

        ''' <summary>
        ''' Order 5 puts the weight between product and sender in the element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property mpsWeight() As Long
            Get
                Return Me.mpsWeightField
            End Get
            Set
                ' Storing a weight here, for example 1200, sends nothing until mpsWeightSpecified
                ' is also True. The two properties are set independently.
                Me.mpsWeightField = value
                Me.RaisePropertyChanged("mpsWeight")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag off the wire; it decides only whether mpsWeight is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property mpsWeightSpecified() As Boolean
            Get
                Return Me.mpsWeightFieldSpecified
            End Get
            Set
                Me.mpsWeightFieldSpecified = value
                Me.RaisePropertyChanged("mpsWeightSpecified")
            End Set
        End Property

        ''' <summary>
        ''' sender is written at Order 6 and recipient at Order 7, after all the scalar shipment
        ''' fields.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property sender() As addressWithType
            Get
                Return Me.senderField
            End Get
            Set
                Me.senderField = value
                Me.RaisePropertyChanged("sender")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property recipient() As addressWithType
            Get
                Return Me.recipientField
            End Get
            Set
                Me.recipientField = value
                Me.RaisePropertyChanged("recipient")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class address
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All nine members are strings. Any that are Nothing are omitted, and the rest are written
        ''' in the fixed order name1 through phone.
        ''' </summary>
        Private name1Field As String

        Private streetField As String

        Private stateField As String

        Private countryField As String

        Private zipCodeField As String

        Private cityField As String

        Private customerNumberField As String

        Private contactField As String

        Private phoneField As String

        ''' <summary>
        ''' Because addressWithType inherits these members, sender and recipient are written with
        ''' this same child sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property name1() As String
            Get
                Return Me.name1Field
            End Get
            Set
                Me.name1Field = value
                Me.RaisePropertyChanged("name1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
                Me.RaisePropertyChanged("street")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property

        ''' <summary>
        ''' The country text goes out as given, and no list of valid codes is enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property zipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
                Me.RaisePropertyChanged("zipCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property

        ''' <summary>
        ''' customerNumber is another free-form string; it is written at position 6, after city.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property customerNumber() As String
            Get
                Return Me.customerNumberField
            End Get
            Set
                Me.customerNumberField = value
                Me.RaisePropertyChanged("customerNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property contact() As String
            Get
                Return Me.contactField
            End Get
            Set
                Me.contactField = value
                Me.RaisePropertyChanged("contact")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
                Me.RaisePropertyChanged("phone")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class addressWithType
        Inherits address
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class parcel
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' These references belong to each parcel, separate from the mps references held in
        ''' generalShipmentData.
        ''' </summary>
        Private customerReferenceNumber1Field As String

        Private customerReferenceNumber2Field As String

        ''' <summary>
        ''' A Long with a Specified companion, like mpsWeight. An unflagged weight is not sent.
        ''' </summary>
        Private weightField As Long

        Private weightFieldSpecified As Boolean

        Private contentField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property customerReferenceNumber1() As String
            Get
                Return Me.customerReferenceNumber1Field
            End Get
            Set
                Me.customerReferenceNumber1Field = value
                Me.RaisePropertyChanged("customerReferenceNumber1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property customerReferenceNumber2() As String
            Get
                Return Me.customerReferenceNumber2Field
            End Get
            Set
                Me.customerReferenceNumber2Field = value
                Me.RaisePropertyChanged("customerReferenceNumber2")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property weight() As Long
            Get
                Return Me.weightField
            End Get
            Set
                ' Setting a weight such as 500 without also setting weightSpecified to True sends
                ' no weight element.
                Me.weightField = value
                Me.RaisePropertyChanged("weight")
            End Set
        End Property

        ''' <summary>
        ''' Decides only whether weight is written; the flag itself is never serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property weightSpecified() As Boolean
            Get
                Return Me.weightFieldSpecified
            End Get
            Set
                Me.weightFieldSpecified = value
                Me.RaisePropertyChanged("weightSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 3 keeps content after weight, whether or not weight is present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property content() As String
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                Me.RaisePropertyChanged("content")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class productAndServiceData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Always written, because it has no Specified companion.
        ''' </summary>
        Private orderTypeField As productAndServiceDataOrderType

        ''' <summary>
        ''' A Nothing value omits the pickup element.
        ''' </summary>
        Private pickupField As pickup

        ''' <summary>
        ''' Typed as notification, but the element is named predict after the property.
        ''' </summary>
        Private predictField As notification

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property orderType() As productAndServiceDataOrderType
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("orderType")
            End Set
        End Property

        ''' <summary>
        ''' The property shares its name with its type pickup; VB resolves the As clause to the
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property pickup() As pickup
            Get
                Return Me.pickupField
            End Get
            Set
                Me.pickupField = value
                Me.RaisePropertyChanged("pickup")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property predict() As notification
            Get
                Return Me.predictField
            End Get
            Set
                Me.predictField = value
                Me.RaisePropertyChanged("predict")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class pickup
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' tour, quantity, date and extraPickup each pair with a Specified flag. Each one is
        ''' written only when its own flag is True.
        ''' </summary>
        Private tourField As Integer

        Private tourFieldSpecified As Boolean

        ''' <summary>
        ''' quantity is an Integer; without quantitySpecified the element is omitted, even if a
        ''' value such as 3 is stored.
        ''' </summary>
        Private quantityField As Integer

        Private quantityFieldSpecified As Boolean

        ''' <summary>
        ''' Held as an Integer and written as plain integer text when dateSpecified is True.
        ''' </summary>
        Private dateField As Integer

        Private dateFieldSpecified As Boolean

        ''' <summary>
        ''' fromTime1 and toTime1 are strings with no Specified flag; a Nothing value omits the
        ''' element.
        ''' </summary>
        Private fromTime1Field As String

        Private toTime1Field As String

        ''' <summary>
        ''' Unlike splitByParcel, this Boolean has a Specified companion, so false can be left out
        ''' entirely instead of being sent.
        ''' </summary>
        Private extraPickupField As Boolean

        Private extraPickupFieldSpecified As Boolean

        ''' <summary>
        ''' Typed as the base address class, not addressWithType as for sender and recipient.
        ''' </summary>
        Private collectionRequestAddressField As address

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property tour() As Integer
            Get
                Return Me.tourField
            End Get
            Set
                Me.tourField = value
                Me.RaisePropertyChanged("tour")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tourSpecified() As Boolean
            Get
                Return Me.tourFieldSpecified
            End Get
            Set
                Me.tourFieldSpecified = value
                Me.RaisePropertyChanged("tourSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property quantity() As Integer
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantitySpecified() As Boolean
            Get
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
                Me.RaisePropertyChanged("quantitySpecified")
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape the VB keyword Date; XmlSerializer still uses the element name date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property [date]() As Integer
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                ' The notified name has no brackets, matching how the property is seen by
                ' name-based binding.
                Me.RaisePropertyChanged("date")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dateSpecified() As Boolean
            Get
                Return Me.dateFieldSpecified
            End Get
            Set
                Me.dateFieldSpecified = value
                Me.RaisePropertyChanged("dateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property fromTime1() As String
            Get
                Return Me.fromTime1Field
            End Get
            Set
                Me.fromTime1Field = value
                Me.RaisePropertyChanged("fromTime1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property toTime1() As String
            Get
                Return Me.toTime1Field
            End Get
            Set
                Me.toTime1Field = value
                Me.RaisePropertyChanged("toTime1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property extraPickup() As Boolean
            Get
                Return Me.extraPickupField
            End Get
            Set
                Me.extraPickupField = value
                Me.RaisePropertyChanged("extraPickup")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property extraPickupSpecified() As Boolean
            Get
                Return Me.extraPickupFieldSpecified
            End Get
            Set
                Me.extraPickupFieldSpecified = value
                Me.RaisePropertyChanged("extraPickupSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 6 makes the collection address the last child of pickup.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property collectionRequestAddress() As address
            Get
                Return Me.collectionRequestAddressField
            End Get
            Set
                Me.collectionRequestAddressField = value
                Me.RaisePropertyChanged("collectionRequestAddress")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class notification
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A plain Integer with no Specified companion, so channel is always sent, and is 0 when
        ''' never assigned.
        ''' </summary>
        Private channelField As Integer

        ''' <summary>
        ''' Backing store for the value property; a Nothing value omits that element.
        ''' </summary>
        Private valueField As String

        Private languageField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property channel() As Integer
            Get
                Return Me.channelField
            End Get
            Set
                Me.channelField = value
                Me.RaisePropertyChanged("channel")
            End Set
        End Property

        ''' <summary>
        ''' The property is named value, which is also the name of a setter's implicit parameter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this setter the bare value is the implicit parameter, which shadows the
                ' property of the same name, so the field receives the incoming value.
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property

        ''' <summary>
        ''' language is a free-form string written last in notification.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                Me.RaisePropertyChanged("language")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class storeOrdersResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the single result of the call; the output bytes are reached through
        ''' orderResult.output.content.
        ''' </summary>
        Private orderResultField As storeOrdersResponseType

        ''' <summary>
        ''' The only child element. If a reply lacks it, orderResult stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property orderResult() As storeOrdersResponseType
            Get
                Return Me.orderResultField
            End Get
            Set
                Me.orderResultField = value
                Me.RaisePropertyChanged("orderResult")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class storeOrdersResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing value means the reply carried no output element.
        ''' </summary>
        Private outputField As outputType

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property output() As outputType
            Get
                Return Me.outputField
            End Get
            Set
                Me.outputField = value
                Me.RaisePropertyChanged("output")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://dpd.com/common/service/types/ShipmentService/4.4")>  _
    Partial Public Class outputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the decoded bytes themselves, not their base64 text.
        ''' </summary>
        Private contentField As Byte()

        ''' <summary>
        ''' XmlSerializer encodes the bytes as base64 when writing and decodes them when reading.
        ''' Every 3 bytes become 4 characters on the wire, so a 3000-byte array travels as 4000
        ''' characters.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", Order:=0)>  _
        Public Property content() As Byte()
            Get
                ' The getter returns the array itself. Changing its bytes alters this object's
                ' content without raising PropertyChanged.
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                Me.RaisePropertyChanged("content")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://dpd.com/common/service/types/Authentication/2.0")>  _
    Partial Public Class authenticationFault
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Filled when a fault's detail is deserialized. Its value is sent by the service and not
        ''' interpreted here.
        ''' </summary>
        Private errorCodeField As String

        Private errorMessageField As String

        ''' <summary>
        ''' errorCode comes first and errorMessage second; both are unqualified children of the
        ''' fault detail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property errorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
                Me.RaisePropertyChanged("errorCode")
            End Set
        End Property

        ''' <summary>
        ''' errorMessage is the text the service supplied alongside errorCode; a reader gets Nothing
        ''' when the element was absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property errorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
                Me.RaisePropertyChanged("errorMessage")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Like every other helper here, it raises the event on the caller's thread, with no check
        ''' that the name refers to a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
