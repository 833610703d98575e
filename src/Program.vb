' Reads a folder's DPD_Paketdaten.txt line by line, maps fixed line positions onto a single
' DPD_CLASSIC shipment request for the ShipmentService44 client, sends it with storeOrders, and
' saves the returned label PDF into the same folder. Main passes the folder argument straight to
' storeOrders_DPD_CLASSIC_Predict. That method parses every field before its Try, so a missing
' file, too few lines or a non-numeric number fails uncaught. Failures while building, sending or
' saving are caught there and handed to dpdErrorObject, which fills a message string by reference.
' That message goes to standard error and the exit code becomes 1.
Imports System.IO
Imports System.Text

Module Program
    Sub Main(args As String())
        ' GetCommandLineArgs(0) is the executable path, so index 1 is the first argument, the
        ' folder. It throws IndexOutOfRangeException when the tool is started without one.
        storeOrders_DPD_CLASSIC_Predict(Environment.GetCommandLineArgs(1))
    End Sub

    ''' <summary>
    ''' Builds one order holding exactly one shipment with one parcel, a pickup and a notification,
    ''' all from the input lines. It sends that order once and writes the label bytes from the
    ''' response; there is no retry.
    ''' </summary>
    Private Sub storeOrders_DPD_CLASSIC_Predict(ByVal path As String)
        Dim dpdParameterStorage As New List(Of String)
        ' The file must sit directly in the given folder. A missing file throws here, before the
        ' Try, so it never reaches the error handling further down.
        Using MyReader As New System.IO.StreamReader(path & "\DPD_Paketdaten.txt", System.Text.Encoding.GetEncoding(1252))
            ' Peek returns -1 only at end of stream, so every line is kept, blank ones included. A
            ' blank line still occupies a position and shifts nothing.
            Do While MyReader.Peek() >= 0
                dpdParameterStorage.Add(MyReader.ReadLine())
            Loop
        End Using

        ' Positions are fixed, from the token at index 0 to the login at index 28. With fewer than
        ' 29 lines the List indexer throws ArgumentOutOfRangeException outside the Try. If the
        ' first line is empty, no request is made, no PDF is written and the exit code stays 0.
        Dim tokenCode As String = dpdParameterStorage.Item(0)
        Dim LFK As String = "Lieferschein: " & dpdParameterStorage(1)
        Dim lfdNr As String = "lfd Nr: " & dpdParameterStorage(2)
        Dim identificationNumber As String = "Lieferschein: " & dpdParameterStorage(3)
        Dim sendingDepot As String = dpdParameterStorage(4)
        ' Convert.ToInt64 throws FormatException for empty or non-integer text such as "2.5". The
        ' resulting value is used unchanged as both the shipment weight and the parcel weight.
        Dim weight As Long = Convert.ToInt64(dpdParameterStorage(5))

        Dim senderName As String = dpdParameterStorage(6)
        Dim senderStreet As String = dpdParameterStorage(7)
        Dim senderCountry As String = dpdParameterStorage(8)
        Dim senderZIPCode As String = dpdParameterStorage(9)
        Dim senderCity As String = dpdParameterStorage(10)
        Dim senderPhone As String = dpdParameterStorage(11)

        Dim recipientName As String = dpdParameterStorage(12)
        Dim recipientStreet As String = dpdParameterStorage(13)
        Dim recipientCountry As String = dpdParameterStorage(14)
        Dim recipientZIPCode As String = dpdParameterStorage(15)
        Dim recipientCity As String = dpdParameterStorage(16)
        Dim recipientPhone As String = dpdParameterStorage(17)
        Dim pickupDate As String = dpdParameterStorage(18)

        ' The times go through Long and back to four-digit text, so "0800" is sent as "0800".
        ' Non-numeric values throw the same way as the weight.
        Dim fromTime1 As Long = Convert.ToInt64(dpdParameterStorage(19))
        Dim toTime1 As Long = Convert.ToInt64(dpdParameterStorage(20))

        Dim pickupAddressName As String = dpdParameterStorage(21)
        Dim pickupAddressStreet As String = dpdParameterStorage(22)
        Dim pickupAddressCountry As String = dpdParameterStorage(23)
        Dim pickupAddressZIPCode As String = dpdParameterStorage(24)
        Dim pickupAddressCity As String = dpdParameterStorage(25)
        Dim pickupAddressPhone As String = dpdParameterStorage(26)

        Dim predictMail As String = dpdParameterStorage(27)
        ' The login at index 28 is paired with the token from index 0 in the authentication header
        ' below.
        Dim delisID As String = dpdParameterStorage(28)

        'Check, if we have all necessary parameters!
        '------------------------------------------------------------------------------------------------------------------------------
        If tokenCode.Length > 0 Then
            'we need to initiate the webservice!
            Dim client As New ShipmentService44.ShipmentService_4_4Client()

            'Authentication via Header  (must be only defined once in your programm, because the client is strongly typed)
            '-------------------------------------------------
            Dim auth44 As New ShipmentService44.authentication()   'Your Login

            auth44.delisId = delisID  ' Your Login
            auth44.authToken = tokenCode  ' Your Password
            auth44.messageLanguage = "de_DE"

            ' The Try covers only request building, the service call and the file write. Parse
            ' errors above are not caught here.
            Try


                ' Create shipments with DPD_CLASSIC service and PREDICT
                Dim orderData44 As New ShipmentService44.storeOrders()  ' data for the shipment
                ' A VB bound of 0 gives a one-element array. Its single slot is filled once the
                ' shipment is complete.
                orderData44.order = New ShipmentService44.shipmentServiceData(0) {}
                orderData44.printOptions = New ShipmentService44.printOptions()
                orderData44.printOptions.printOption = New ShipmentService44.printOption(0) {}
                orderData44.printOptions.splitByParcel = False   ' hier true eintragen, damit mehrteilige Sendungen auf getrennten Labels ausgedruckt  wird.
                '                                                                       (weitere Informationen unter Beispiele mehrteilige sendungen
                orderData44.printOptions.printOption(0) = New ShipmentService44.printOption()
                orderData44.printOptions.printOption(0).paperFormat =
                ShipmentService44.printOptionPaperFormat.A6
                ' For these optional value fields, the matching Specified flag must be True for
                ' the value to be serialized into the request. The same pattern repeats for
                ' weight, tour, quantity, date and extraPickup.
                orderData44.printOptions.printOption(0).paperFormatSpecified = True
                orderData44.printOptions.printOption(0).startPosition =
                ShipmentService44.startPosition.UPPER_LEFT
                orderData44.printOptions.printOption(0).startPositionSpecified = True
                orderData44.printOptions.printOption(0).outputFormat =
                ShipmentService44.OutputFormatType.PDF

                ' The shipment is assembled in its own one-element array and copied into the order
                ' afterwards.
                Dim oneShipment(0) As ShipmentService44.shipmentServiceData  ' we make only one shipment per call
                oneShipment(0) = New ShipmentService44.shipmentServiceData()
                oneShipment(0).generalShipmentData = New ShipmentService44.generalShipmentData()
                ' The same two reference texts are repeated on the parcel, so both levels carry
                ' identical references.
                oneShipment(0).generalShipmentData.mpsCustomerReferenceNumber1 = LFK
                oneShipment(0).generalShipmentData.mpsCustomerReferenceNumber2 = lfdNr
                oneShipment(0).generalShipmentData.identificationNumber = identificationNumber
                oneShipment(0).generalShipmentData.sendingDepot = sendingDepot

                oneShipment(0).generalShipmentData.product =
                ShipmentService44.generalShipmentDataProduct.CL
                oneShipment(0).generalShipmentData.mpsWeight = weight
                oneShipment(0).generalShipmentData.mpsWeightSpecified = True

                ' Sender
                oneShipment(0).generalShipmentData.sender = New ShipmentService44.addressWithType()
                oneShipment(0).generalShipmentData.sender.name1 = senderName
                oneShipment(0).generalShipmentData.sender.street = senderStreet
                ' State is left as Nothing, and customerNumber and contact as empty strings. The
                ' recipient and collection addresses follow the same pattern.
                oneShipment(0).generalShipmentData.sender.state = Nothing
                oneShipment(0).generalShipmentData.sender.country = senderCountry
                oneShipment(0).generalShipmentData.sender.zipCode = senderZIPCode
                oneShipment(0).generalShipmentData.sender.city = senderCity
                oneShipment(0).generalShipmentData.sender.customerNumber = ""
                oneShipment(0).generalShipmentData.sender.contact = ""
                oneShipment(0).generalShipmentData.sender.phone = senderPhone



                ' Recipient address
                oneShipment(0).generalShipmentData.recipient = New ShipmentService44.addressWithType()
                oneShipment(0).generalShipmentData.recipient.name1 = recipientName
                oneShipment(0).generalShipmentData.recipient.street = recipientStreet
                oneShipment(0).generalShipmentData.recipient.state = Nothing
                oneShipment(0).generalShipmentData.recipient.country = recipientCountry
                oneShipment(0).generalShipmentData.recipient.zipCode = recipientZIPCode
                oneShipment(0).generalShipmentData.recipient.city = recipientCity
                oneShipment(0).generalShipmentData.recipient.customerNumber = ""
                oneShipment(0).generalShipmentData.recipient.contact = ""
                oneShipment(0).generalShipmentData.recipient.phone = recipientPhone


                ' one mpc
                Dim oneParcel(0) As ShipmentService44.parcel
                ' With a single parcel whose weight equals the shipment weight, the two weight
                ' values always agree.
                oneParcel(0) = New ShipmentService44.parcel()
                oneParcel(0).customerReferenceNumber1 = LFK
                oneParcel(0).customerReferenceNumber2 = lfdNr
                oneParcel(0).weight = weight
                oneParcel(0).weightSpecified = True
                oneParcel(0).content = ""
                oneShipment(0).parcels = oneParcel


                ' pickup information
                oneShipment(0).productAndServiceData = New ShipmentService44.productAndServiceData()
                ' The order is a consignment that also carries a pickup request, filled in below.
                oneShipment(0).productAndServiceData.orderType =
                ShipmentService44.productAndServiceDataOrderType.consignment
                oneShipment(0).productAndServiceData.pickup = New ShipmentService44.pickup()
                oneShipment(0).productAndServiceData.pickup.tour = 0
                oneShipment(0).productAndServiceData.pickup.tourSpecified = True
                ' The quantity is fixed at 1, matching the one parcel built above.
                oneShipment(0).productAndServiceData.pickup.quantity = 1
                oneShipment(0).productAndServiceData.pickup.quantitySpecified = True
                oneShipment(0).productAndServiceData.pickup.tourSpecified = True
                ' The pickup date text from index 18 is passed on without any parsing or
                ' validation.
                oneShipment(0).productAndServiceData.pickup.date = pickupDate
                oneShipment(0).productAndServiceData.pickup.dateSpecified = True
                oneShipment(0).productAndServiceData.pickup.fromTime1 = fromTime1.ToString("0000")
                oneShipment(0).productAndServiceData.pickup.toTime1 = toTime1.ToString("0000")
                oneShipment(0).productAndServiceData.pickup.extraPickup = True
                oneShipment(0).productAndServiceData.pickup.extraPickupSpecified = True

                ' collection request address
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress =
                    New ShipmentService44.address()
                ' The collection address comes from indices 21 to 26 and is independent of the
                ' sender address.
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.name1 =
                pickupAddressName
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.street =
                pickupAddressStreet
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.state = Nothing
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.country =
                pickupAddressCountry
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.zipCode =
                pickupAddressZIPCode
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.city =
                pickupAddressCity
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.customerNumber =
                    ""
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.contact =
                    ""
                oneShipment(0).productAndServiceData.pickup.collectionRequestAddress.phone = pickupAddressPhone

                ' predict
                oneShipment(0).productAndServiceData.predict = New ShipmentService44.notification()
                ' The channel and language are fixed. Only the notification value comes from the
                ' input, at index 27.
                oneShipment(0).productAndServiceData.predict.channel = 1
                oneShipment(0).productAndServiceData.predict.value = predictMail
                oneShipment(0).productAndServiceData.predict.language = "DE"

                ' The request sends exactly this one shipment.
                orderData44.order(0) = oneShipment(0)

                Dim pdfContent As Byte()
                ' A response without orderResult or output raises NullReferenceException, which
                ' the Catch below takes, so no PDF is written.
                pdfContent = client.storeOrders(auth44, orderData44).orderResult.output.content

                ' The file is overwritten if it already exists. If the response content is
                ' Nothing, WriteAllBytes throws and the Catch below handles it.
                File.WriteAllBytes(path & "\DPD_PDF.pdf", pdfContent)

            Catch ex As Exception


                Dim coreErrorMessage As String = ""
                ' A failed booking writes the service's message, or else the exception text, to
                ' standard error and ends the tool with exit code 1.
                dpdErrorObject(ex, coreErrorMessage)
                Console.Error.WriteLine(If(coreErrorMessage = "", ex.Message, coreErrorMessage))
                Environment.ExitCode = 1

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses reflection to inspect an exception for a Detail object and returns that object. It sets
    ''' getCoreErrorMessage to the exception message unless that message is empty or contains "Fault
    ''' occured". Each reflective step swallows its own errors, so the function itself does not
    ''' throw on missing properties.
    ''' </summary>
    Private Function dpdErrorObject(ByRef dpdExeption As Exception, ByRef getCoreErrorMessage As String) As Object
        Dim errorObject As New Object
        Dim dpdErrorTyp As Boolean = False
        Try
            ' Works for any exception type that exposes a public Detail property. For a plain
            ' Exception, GetProperty returns Nothing, and the following GetValue throws
            ' NullReferenceException. The empty Catch absorbs it, and dpdErrorTyp stays False.
            Dim myDetail = dpdExeption.GetType.GetProperty("Detail").GetValue(dpdExeption, Nothing)
            Dim errorcode = Nothing
            Dim errormessage = Nothing
            If myDetail IsNot Nothing Then
                dpdErrorTyp = True
                ' If the detail type lacks errorCode or errorMessage, the exception skips the
                ' assignment of myDetail to errorObject. The flag is then True, but the result is
                ' still the bare Object.
                errorcode = myDetail.GetType.GetProperty("errorCode").GetValue(myDetail, Nothing)
                errormessage = myDetail.GetType.GetProperty("errorMessage").GetValue(myDetail, Nothing)
            End If
            errorObject = myDetail
        Catch ex As Exception
        End Try


        Try
            ' This second pass runs only for a detected fault whose message is empty or exactly
            ' "Fault occured". It reads Detail again, independently of the first Try.
            If dpdErrorTyp = True AndAlso (dpdExeption.Message = "" Or dpdExeption.Message = "Fault occured") Then
                Dim myDetail = dpdExeption.GetType.GetProperty("Detail").GetValue(dpdExeption, Nothing)
                ' Detail types without an InnerText property make GetProperty return Nothing. The
                ' resulting exception is swallowed by the Catch below, leaving errorObject
                ' unchanged.
                If myDetail.GetType.GetProperty("InnerText").GetValue(myDetail, Nothing) IsNot Nothing Then
                    Dim innerText = myDetail.GetType.GetProperty("InnerText").GetValue(myDetail, Nothing)
                    If innerText IsNot Nothing Then
                        ' Any non-empty text compares greater than "", so this accepts every
                        ' non-empty InnerText.
                        If innerText.ToString > "" Then
                            errorObject = myDetail
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try


        ' This check runs regardless of the two passes above. For example, "Login failed" is
        ' copied, while "Fault occured: x" leaves the caller's string unchanged.
        If dpdExeption.Message.Length > 0 Then
            If dpdExeption.Message.Contains("Fault occured") = False Then
                getCoreErrorMessage = dpdExeption.Message
            End If
        End If
        ' The result is either the initial bare Object or the Detail value. It is Nothing when a
        ' Detail property exists but holds Nothing.
        Return errorObject
    End Function

End Module
