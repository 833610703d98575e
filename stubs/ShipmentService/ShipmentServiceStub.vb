' Stand-in for the carrier's ShipmentService 4.4 booking service, which can't be reached from here.
' It serves the contract of src/ShipmentService44 at the address in src/App.config, accepts the one
' account given on its command line and answers storeOrders with a one-page PDF label that it
' writes from the order it received.
Imports System.ServiceModel
Imports System.Text
Imports System.Threading.Tasks
Imports FenmeTo.ShipmentService44

''' <summary>
''' Main hosts one shared ShipmentServiceStand over BasicHttpBinding at the endpoint address
''' configured for the generated client, then blocks forever. storeOrders compares the
''' authentication SOAP header with the two command-line values and faults with code LOGIN_5 on a
''' mismatch. Otherwise it returns label bytes whose page size comes only from the first print
''' option's paper format; any format other than A4 or A7 gets a 298 by 420 point page.
''' </summary>
Module ShipmentServiceStub
    ''' <summary>
    ''' ShipmentServiceStub.exe delisId authToken: serves until the process is ended.
    ''' </summary>
    Sub Main(args As String())
        Dim address As Uri = New ShipmentService_4_4Client().Endpoint.Address.Uri
        Dim host As New ServiceHost(New ShipmentServiceStand(args(0), args(1)), address)
        host.AddServiceEndpoint(GetType(ShipmentService_4_4), New BasicHttpBinding(), "")
        host.Open()
        Console.WriteLine("ShipmentService 4.4 stand-in listening at " & address.ToString())
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class ShipmentServiceStand
    Implements ShipmentService_4_4

    Private ReadOnly delisId As String
    Private ReadOnly authToken As String

    Public Sub New(ByVal delisId As String, ByVal authToken As String)
        Me.delisId = delisId
        Me.authToken = authToken
    End Sub

    Public Function storeOrders(ByVal request As storeOrdersRequest) As storeOrdersResponse1 Implements ShipmentService_4_4.storeOrders
        ' Mono leaves request.authentication Nothing on the service side, so the header is read here.
        Dim login As authentication = OperationContext.Current.IncomingMessageHeaders.GetHeader(Of authentication)(
            "authentication", "http://dpd.com/common/service/types/Authentication/2.0")
        If login.delisId <> delisId OrElse login.authToken <> authToken Then
            Dim fault As New authenticationFault()
            fault.errorCode = "LOGIN_5"
            fault.errorMessage = "Login failed for delisId " & login.delisId
            Throw New FaultException(Of authenticationFault)(fault, fault.errorMessage)
        End If

        Dim response As New storeOrdersResponse()
        response.orderResult = New storeOrdersResponseType()
        response.orderResult.output = New outputType()
        response.orderResult.output.content = Label(request.storeOrders)
        Return New storeOrdersResponse1(response)
    End Function

    Public Function storeOrdersAsync(ByVal request As storeOrdersRequest) As Task(Of storeOrdersResponse1) Implements ShipmentService_4_4.storeOrdersAsync
        Return Task.FromResult(storeOrders(request))
    End Function

    ''' <summary>
    ''' One page in the paper format that was asked for, listing each shipment of the order.
    ''' </summary>
    Private Function Label(ByVal order As storeOrders) As Byte()
        Dim lines As New List(Of String)
        For Each shipment As shipmentServiceData In order.order
            Dim general As generalShipmentData = shipment.generalShipmentData
            Dim pickup As pickup = shipment.productAndServiceData.pickup
            lines.Add("Produkt: " & general.product.ToString())
            AddAddress(lines, "Absender:", general.sender)
            AddAddress(lines, "Empfänger:", general.recipient)
            AddAddress(lines, "Abholung:", pickup.collectionRequestAddress)
            lines.Add("Datum: " & pickup.date & "  Zeit: " & pickup.fromTime1 & " - " & pickup.toTime1)
            lines.Add("Gewicht: " & general.mpsWeight)
            lines.Add(general.mpsCustomerReferenceNumber1 & " / " & general.mpsCustomerReferenceNumber2)
            lines.Add("Predict: " & shipment.productAndServiceData.predict.value)
        Next

        Select Case order.printOptions.printOption(0).paperFormat
            Case printOptionPaperFormat.A4
                Return Pdf(595, 842, lines)
            Case printOptionPaperFormat.A7
                Return Pdf(210, 298, lines)
            Case Else
                Return Pdf(298, 420, lines)
        End Select
    End Function

    Private Sub AddAddress(ByVal lines As List(Of String), ByVal title As String, ByVal place As address)
        lines.Add(title)
        lines.Add(place.name1)
        lines.Add(place.street)
        lines.Add(place.country & "-" & place.zipCode & " " & place.city)
        lines.Add("Tel. " & place.phone)
    End Sub

    ''' <summary>
    ''' A plain PDF: Helvetica with WinAnsiEncoding and an uncompressed content stream, so the text is
    ''' written in Windows-1252 and umlauts come through.
    ''' </summary>
    Private Function Pdf(ByVal width As Integer, ByVal height As Integer, ByVal lines As List(Of String)) As Byte()
        Dim enc As Encoding = Encoding.GetEncoding(1252)
        Dim text As New StringBuilder("BT /F1 9 Tf 11 TL 14 " & (height - 14) & " Td")
        For Each line As String In lines
            text.Append(" (" & line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")
        Next
        text.Append(" ET")
        Dim objects() As String = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & width & " " & height & "] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
            "<< /Length " & enc.GetByteCount(text.ToString()) & " >>" & vbLf & "stream" & vbLf & text.ToString() & vbLf & "endstream"}

        Dim file As New StringBuilder("%PDF-1.4" & vbLf)
        Dim offsets As New List(Of Integer)
        For i As Integer = 0 To objects.Length - 1
            offsets.Add(enc.GetByteCount(file.ToString()))
            file.Append((i + 1) & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = enc.GetByteCount(file.ToString())
        file.Append("xref" & vbLf & "0 " & (objects.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each offset As Integer In offsets
            file.Append(offset.ToString("D10") & " 00000 n " & vbLf)
        Next
        file.Append("trailer" & vbLf & "<< /Size " & (objects.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
        Return enc.GetBytes(file.ToString())
    End Function
End Class
