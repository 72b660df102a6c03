' Drives a cash register device through DeviceLink and DeviceCommands: connecting, opening
' different document types, adding and cancelling sale lines, checking payment, closing, and
' writing exchange rates. yazarkasabagla must run first, because it sets CurrentInterface, which
' every other method passes to the device. Most methods store each device reply in the shared
' sonuc field, so only the last reply of a sequence counts, and pass it through
' HandleDeviceResult. Most methods call ResetTransactionState before they start, or when
' ResolveTransactionHandle gives 0. Their retry loops react to the values Messages.afh, afi and
' afj return, by resetting or by re-running yazarkasabagla with the stored okcbaglanti_* settings.
' When sepetsatis is true, sale lines are packed into basket frames with AppendBasketFrame and
' sent together by evrak_sepetyazdir.
Imports Localization
Imports App.Currency

Namespace DateCalculators
Partial Public Class CashRegisterClient
    Inherits OKC
    Dim TransactionUniqueIdList As New Dictionary(Of UInteger, Byte())
    Dim ActiveTransactionHandle As ULong

    Dim sepet_datas As New List(Of Byte())
    Friend WithEvents columnHeader5 As ColumnHeader
    Friend WithEvents columnHeader6 As ColumnHeader
    Friend WithEvents columnHeader7 As ColumnHeader
    Friend WithEvents Result As ColumnHeader

    ''' <summary>
    ''' Starts from Messages.xn and is replaced by the device's szHashExpireDate each time
    ''' yazarkasabagla gets past its status check.
    ''' </summary>
    Dim hashbitistarihi As String = Messages.xn()
    ''' <summary>
    ''' Creates the four column headers so the WithEvents fields are set as soon as the object
    ''' exists.
    ''' </summary>
    Public Sub New()
        columnHeader5 = New ColumnHeader()
        columnHeader6 = New ColumnHeader()
        columnHeader7 = New ColumnHeader()
        Result = New ColumnHeader()

    End Sub
    ''' <summary>
    ''' Queries the available interfaces and sends a status request first. Only when that reply
    ''' equals Messages.jl does it send the external-device identity and read the hash expiry date.
    ''' Any other reply is mapped through _hatakodlari. Retry loops elsewhere re-run this method
    ''' with the stored settings, so it must stay callable at any point.
    ''' </summary>
    Public Overrides Function yazarkasabagla(connectionType As String, connectionAddress As String, serialNumber As String, basketMode As String, adminPassword As String) As String
        Dim receiptInfo As New ReceiptData
        ' An upper bound of 19 gives 20 slots, and interfaces.Length passes 20 as the capacity.
        Dim interfaces(19) As UInteger
        Dim interfaceCount As UInteger = DeviceCommands.QueryDeviceStatus(interfaces, interfaces.Length)
        ' Element 0 becomes the interface that all later methods send to, whatever interfaceCount
        ' holds.
        CurrentInterface = interfaces(0)

        Dim iYazarKasaKonfigurasyonu As New DeviceStatus()
        Dim iYazarKasaIdIcinKonfigurasyon As New ProcessInfo()

        Dim handle As ULong = 0

        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, iYazarKasaKonfigurasyonu, 10000))
        Dim DateTimeFormat As String = Messages.aey()
        Dim simdi As String = Now.ToString(DateTimeFormat)
        ' The offsets pick three two-character fields separated by single characters, so the
        ' Messages.aey format must put its parts at positions 0, 3, 6 and 9, 12, 15. A string
        ' shaped "aa.bb.cc dd:ee:ff" gives date "aabbcc" and time "ddeeff".
        Dim date1 As String = simdi.Substring(0, 2) & simdi.Substring(3, 2) & simdi.Substring(6, 2)
        Dim time1 As String = simdi.Substring(9, 2) & simdi.Substring(12, 2) & simdi.Substring(15, 2)
        iYazarKasaIdIcinKonfigurasyon.szExternalDeviceBrand = Messages.aez()
        iYazarKasaIdIcinKonfigurasyon.szExternalDeviceModel = Messages.afa()
        iYazarKasaIdIcinKonfigurasyon.szExternalDeviceSerialNumber = Messages.afb()
        iYazarKasaIdIcinKonfigurasyon.szEcrSerialNumber = Messages.afc()
        iYazarKasaIdIcinKonfigurasyon.szProcOrderNumber = Messages.afd()
        iYazarKasaIdIcinKonfigurasyon.szProcDate = date1
        iYazarKasaIdIcinKonfigurasyon.szProcTime = time1
        Dim DeviceRegisterInfo As New HashResult()
        ' Skipping the identity request on any other status reply keeps hashbitistarihi at its
        ' previous value.
        If sonuc = Messages.jl() Then
            sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, iYazarKasaIdIcinKonfigurasyon, DeviceRegisterInfo, 10000))
            Dim transactionUnique As Byte() = New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            Dim transactionHandle As ULong = 0
            hashbitistarihi = DeviceRegisterInfo.szHashExpireDate
            ' On success the caller gets Messages.afe followed by the expiry date text, not the
            ' raw device code.
            Return Messages.afe() + DeviceRegisterInfo.szHashExpireDate
        Else
            Return _hatakodlari(sonuc)
        End If

    End Function
    ''' <summary>
    ''' Reads receipt data, then opens a transaction with a 24-byte unique id of all 0xFF and
    ''' receives the new handle by reference. A reply equal to Messages.aff returns Messages.afg.
    ''' Any other reply sends TProcessSale and returns the handled result.
    ''' </summary>
    Public Overrides Function tip_fis() As String
        Dim transactionUnique As Byte() = New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
        Dim transactionHandle As ULong = 0
        Dim iYazarKasaDurumu As New ReceiptData
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CByte(0), iYazarKasaDurumu, 10000))
        sonuc = CStr(DeviceCommands.QueryDeviceStatus(CurrentInterface, transactionHandle, CByte(0), transactionUnique, transactionUnique.Length, Nothing, 0, Nothing, 0, 10000))
        ' The handle is stored before the reply is checked, so it is kept even when the following
        ' branch sends TProcessSale.
        Me.TransactionHandle = transactionHandle

        If sonuc = Messages.aff() Then
            Return Messages.afg()
        Else
            Return CStr(HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TProcessSale, 10000)))
        End If

    End Function
    Public Overrides Function tip_fatura(taxNumber As String, reserved1 As String, documentNumber As String, documentDate As String, reserved2 As String) As String
        Dim iYazarKasaDurumu As New ReceiptData
        Dim iMaliOzetKaydi As New TransactionRequest

        Dim handle As ULong = 0
        ' Source 0 is the only difference from tip_efatura (1) and tip_earsiv (2). The
        ' buffer filling and the TInvoice call are the same.
        iMaliOzetKaydi.source = 0
        ' VB upper bounds give buffers of 25, 12, 12 and 3 bytes, and each copy is limited to its
        ' buffer length.
        iMaliOzetKaydi.no = New Byte(24) {}
        CopyAsciiToBuffer(documentNumber, iMaliOzetKaydi.no, iMaliOzetKaydi.no.Length)
        iMaliOzetKaydi.tck_no = New Byte(11) {}
        CopyAsciiToBuffer(taxNumber, iMaliOzetKaydi.tck_no, iMaliOzetKaydi.tck_no.Length)
        iMaliOzetKaydi.vk_no = New Byte(11) {}
        ' The same taxNumber fills both tck_no and vk_no.
        CopyAsciiToBuffer(taxNumber, iMaliOzetKaydi.vk_no, iMaliOzetKaydi.vk_no.Length)
        iMaliOzetKaydi.date = New Byte(2) {}
        ' Mid is 1-based and reads characters 7–8, 5–6 and 3–4, so for "12345678" tmpdate is
        ' "785634" and the first two characters are ignored. The three bytes ParseHexToBuffer
        ' writes are then put in reverse order.
        Dim tmpdate As String = Mid(documentDate, 7, 2) & Mid(documentDate, 5, 2) & Mid(documentDate, 3, 2)
        ParseHexToBuffer(tmpdate, iMaliOzetKaydi.date, 3)
        Array.Reverse(iMaliOzetKaydi.date)
        ' The reset comes before the request, so the request and the TInvoice call both use the
        ' handle resolved after it.
        ResetTransactionState()
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), iMaliOzetKaydi, iYazarKasaDurumu, 10000))
        ' The reply of the request above is overwritten; only the TInvoice result is returned.
        sonuc = CStr(HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TInvoice, 10000)))
        Return sonuc

    End Function
    ''' <summary>
    ''' Mirrors tip_fatura step for step, so buffer sizes and the date rearrangement work the same
    ''' way.
    ''' </summary>
    Public Overrides Function tip_efatura(taxNumber As String, reserved1 As String, documentNumber As String, documentDate As String, reserved2 As String) As String
        Dim iYazarKasaDurumu As New ReceiptData
        Dim iMaliOzetKaydi As New TransactionRequest
        Dim handle As ULong = 0
        iMaliOzetKaydi.source = 1
        iMaliOzetKaydi.no = New Byte(24) {}
        CopyAsciiToBuffer(documentNumber, iMaliOzetKaydi.no, iMaliOzetKaydi.no.Length)
        iMaliOzetKaydi.tck_no = New Byte(11) {}
        CopyAsciiToBuffer(taxNumber, iMaliOzetKaydi.tck_no, iMaliOzetKaydi.tck_no.Length)
        iMaliOzetKaydi.vk_no = New Byte(11) {}
        CopyAsciiToBuffer(taxNumber, iMaliOzetKaydi.vk_no, iMaliOzetKaydi.vk_no.Length)
        iMaliOzetKaydi.date = New Byte(2) {}
        Dim tmpdate As String = Mid(documentDate, 7, 2) & Mid(documentDate, 5, 2) & Mid(documentDate, 3, 2)
        ParseHexToBuffer(tmpdate, iMaliOzetKaydi.date, 3)
        Array.Reverse(iMaliOzetKaydi.date)
        ResetTransactionState()
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), iMaliOzetKaydi, iYazarKasaDurumu, 10000))
        sonuc = CStr(HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TInvoice, 10000)))
        Return sonuc
    End Function
    ''' <summary>
    ''' Mirrors tip_fatura step for step, differing only in the source value.
    ''' </summary>
    Public Overrides Function tip_earsiv(taxNumber As String, reserved1 As String, documentNumber As String, documentDate As String, reserved2 As String) As String
        Dim iYazarKasaDurumu As New ReceiptData
        Dim iMaliOzetKaydi As New TransactionRequest
        Dim handle As ULong = 0
        iMaliOzetKaydi.source = 2
        iMaliOzetKaydi.no = New Byte(24) {}
        CopyAsciiToBuffer(documentNumber, iMaliOzetKaydi.no, iMaliOzetKaydi.no.Length)
        iMaliOzetKaydi.tck_no = New Byte(11) {}
        CopyAsciiToBuffer(taxNumber, iMaliOzetKaydi.tck_no, iMaliOzetKaydi.tck_no.Length)
        iMaliOzetKaydi.vk_no = New Byte(11) {}
        CopyAsciiToBuffer(taxNumber, iMaliOzetKaydi.vk_no, iMaliOzetKaydi.vk_no.Length)
        iMaliOzetKaydi.date = New Byte(2) {}
        Dim tmpdate As String = Mid(documentDate, 7, 2) & Mid(documentDate, 5, 2) & Mid(documentDate, 3, 2)
        ParseHexToBuffer(tmpdate, iMaliOzetKaydi.date, 3)
        Array.Reverse(iMaliOzetKaydi.date)
        ResetTransactionState()
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), iMaliOzetKaydi, iYazarKasaDurumu, 10000))
        sonuc = CStr(HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TInvoice, 10000)))
        Return sonuc
    End Function
    ''' <summary>
    ''' Sends TAvans first, then the amount in hundredths together with the name, the full taxNumber
    ''' and its first 11 characters.
    ''' </summary>
    Public Overrides Function tip_avansmakbuzu(customerName As String, taxNumber As String, amount As String) As String
        'REQUEST Avans

        Dim iYazarKasaDurumu As New ReceiptData

        ResetTransactionState()
        sonuc = CStr(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TAvans, 10000))
        ' amount is converted from text by implicit conversion. CInt rounds halves to even, so
        ' "12.5" sends 1250 and "12.345" sends 1234.
        sonuc = CStr(HandleDeviceResult(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CInt(amount * 100), iYazarKasaDurumu, customerName, taxNumber, Mid(taxNumber, 1, 11), 10000)))

        Return sonuc
    End Function
    ''' <summary>
    ''' Resets the state and sends the single MealCardCode command. The handled reply is the whole
    ''' result.
    ''' </summary>
    Public Overrides Function tip_yemekfisi() As String

        ResetTransactionState()
        sonuc = CStr(HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.MealCardCode, 10000)))

        Return sonuc
    End Function
    ''' <summary>
    ''' Same pattern as tip_yemekfisi, using TRefund.
    ''' </summary>
    Public Overrides Function tip_giderpusulasi() As String

        ResetTransactionState()
        sonuc = CStr(HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TRefund, 10000)))

        Return sonuc

    End Function
    ''' <summary>
    ''' Opens TOtopark, sends the plate number, then asks for discount totals and the last status.
    ''' Only the last-status reply reaches HandleDeviceResult; earlier replies are overwritten
    ''' unchecked.
    ''' </summary>
    Public Overrides Function tip_otopark(plateNumber As String, reserved As String) As String

        Dim s_info As New ReceiptData
        ResetTransactionState()
        sonuc = CStr(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TOtopark, 10000))
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), plateNumber, s_info, 10000))

        sonuc = CStr(DeviceCommands.QueryDiscountTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000))


        sonuc = CStr(DeviceCommands.QueryLastStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000))


        Return HandleDeviceResult(sonuc)

    End Function
    ''' <summary>
    ''' Returns the still-unpaid amount of the open receipt. It is computed as (TotalReceiptAmount −
    ''' TotalReceiptPayment) / 100, so 1250 − 500 gives "7.5", with Messages.vf replaced by
    ''' Messages.vg in the text. Any other report result is returned as handled.
    ''' </summary>
    Public Overrides Function evrak_aratoplam() As String
        Dim buff = New Byte(1024) {}
        Dim buffszise As Integer = 0
        Dim s_info As New ReceiptData

        ' A zero handle means no open transaction is known, so the state is reset before the
        ' report is requested.
        If ResolveTransactionHandle(CurrentInterface) = 0 Then
            ResetTransactionState()
        End If
        sonuc = CStr(HandleDeviceResult(DeviceLink.ExecuteReport(CurrentInterface, ResolveTransactionHandle(CurrentInterface), s_info, 10000)))
        If sonuc = Messages.jl() Then

            Return Replace((s_info.TotalReceiptAmount - s_info.TotalReceiptPayment) / 100, Messages.vf(), Messages.vg(), 1, -1)
        Else
            Return sonuc
        End If

    End Function
    ''' <summary>
    ''' satir is converted with CUShort, so it must be a whole number from 0 to 65535. It is sent
    ''' with the fixed values 1 and 0 and the handled reply is returned.
    ''' </summary>
    Public Overrides Function evrak_satiriptal(satir As String) As String
        Dim iYazarKasaDurumu2 As New ReceiptData

        Dim chBuildVP24ReferenceNumber As Byte() = New Byte(23) {}
        For i As Integer = 0 To (chBuildVP24ReferenceNumber.Length - 1) Step 1
            chBuildVP24ReferenceNumber(i) = &HFF
        Next

        If ResolveTransactionHandle(CurrentInterface) = 0 Then
            ResetTransactionState()
        End If

        Return HandleDeviceResult(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CUShort(satir), 1, 0, iYazarKasaDurumu2, 10000))


    End Function
    ''' <summary>
    ''' Repeats the cancel step until a reply is neither afh/afi, which reset the state, nor afj,
    ''' which re-runs yazarkasabagla. When the step itself gives another reply, a last-status query
    ''' is checked by the same rule. There is no retry limit.
    ''' </summary>
    Public Overrides Function evrak_belgeiptal() As String

        Dim iYazarKasaDurumu As New ReceiptData

        If ResolveTransactionHandle(CurrentInterface) = 0 Then
            ResetTransactionState()
        End If

        Do While True
            sonuc = CStr(HandleDeviceResult(DeviceLink.ExecuteSaleStep(CurrentInterface, ResolveTransactionHandle(CurrentInterface), iYazarKasaDurumu, 10000)))
            If sonuc = Messages.afh() Or sonuc = Messages.afi() Then
                ResetTransactionState()

            ElseIf sonuc = Messages.afj() Then
                ' Reconnecting re-sets CurrentInterface before the loop sends again.
                Call yazarkasabagla(okcbaglanti_tip, okcbaglanti_adres, okcbaglanti_serino, sepetsatis, yoneticisifre)

            Else
                sonuc = CStr(HandleDeviceResult(DeviceCommands.QueryLastStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000)))
                If sonuc = Messages.afh() Or sonuc = Messages.afi() Then
                    ResetTransactionState()
                ElseIf sonuc = Messages.afj() Then
                    Call yazarkasabagla(okcbaglanti_tip, okcbaglanti_adres, okcbaglanti_serino, sepetsatis, yoneticisifre)
                Else
                    ' The loop ends only on a last-status reply outside afh, afi and afj. That
                    ' reply is then handled and returned.
                    Exit Do
                End If


            End If

        Loop

        Return HandleDeviceResult(sonuc)

    End Function
    ''' <summary>
    ''' Asks the device with the values 7 and 0, then reads receipt data. If the read reply compares
    ''' equal to 0 and the first payment's payAmount is not below orgAmount, it runs the four
    ''' closing queries with a 3000 limit.
    ''' </summary>
    Public Overrides Function evrak_belgeodemekontrol() As String
        Dim iYazarKasaDurumu2 As New ReceiptData
        Dim openHandle As ULong = 0
        Dim openSales(0) As PaymentItem
        If ResolveTransactionHandle(CurrentInterface) = 0 Then
            ResetTransactionState()
        End If


        sonuc = CStr(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), openHandle, 7, 0, 10000))
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), iYazarKasaDurumu2, 10000))
        Try
            ' sonuc is a string compared with the number 0 by implicit conversion. A nonzero reply
            ' returns the raw text without HandleDeviceResult.
            If sonuc = 0 Then

                ' An equal or larger payment counts as enough; a short payment leaves the document
                ' open and returns the handled read reply.
                If Not (iYazarKasaDurumu2.stPayment(0).payAmount < iYazarKasaDurumu2.stPayment(0).orgAmount) Then
                    sonuc = CStr(DeviceCommands.QueryItemTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 3000))
                    sonuc = CStr(DeviceCommands.QueryPaymentTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 3000))
                    sonuc = CStr(DeviceCommands.QueryDiscountTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 3000))
                    sonuc = CStr(DeviceCommands.QueryLastStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 3000))

                End If

            Else
                Return sonuc
            End If

        Catch ex As NullReferenceException

            Return Messages.afk() + ex.Message
        End Try


        Return HandleDeviceResult(sonuc)

    End Function
    ''' <summary>
    ''' Sends item, payment and discount totals and the last status in that order, and checks only
    ''' the last-status reply. An afh reply resets the state and repeats all four queries, with no
    ''' limit; any other reply ends the loop.
    ''' </summary>
    Public Overrides Function evrak_belgekapat() As String
        Do While True


            sonuc = CStr(DeviceCommands.QueryItemTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000))
            sonuc = CStr(DeviceCommands.QueryPaymentTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000))
            sonuc = CStr(DeviceCommands.QueryDiscountTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000))
            sonuc = CStr(DeviceCommands.QueryLastStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000))
            If sonuc = Messages.afh() Then
                ResetTransactionState()
            Else
                Exit Do
            End If

        Loop

        Return HandleDeviceResult(sonuc)
    End Function
    ''' <summary>
    ''' Builds one department sale line. In basket mode it is encoded into a frame; otherwise it is
    ''' sent directly through the retry loop below.
    ''' </summary>
    Public Overrides Function evrak_satirsatis(itemName As String, barcode As String, quantity As String, department As String, price As String, isWeighed As String, reserved1 As String, reserved2 As String, currencyCode As String) As String

        Dim TProcessResult As ULong = 0
        Dim uErreurReceipt As Byte = 0
        Dim cod As Int32 = 1
        Dim iYazarKasaDurumu As New ReceiptData
        Dim iDeptSale As New ItemRecord
        iDeptSale.type = 1
        iDeptSale.subType = 0
        ' department is 1-based and becomes a 0-based byte index, so only 1 to 256 fit.
        iDeptSale.deptIndex = CByte(department - 1)
        ' Price is sent in hundredths: "3.75" gives 375.
        iDeptSale.amount = CUInt(price * 100)
        iDeptSale.currency = CUShort(currencyCode)
        iDeptSale.pluPriceIndex = 0
        If CDbl(isWeighed) = 1 Then
            ' Weighed quantities are sent in thousandths with precision 3, so "1.25" kg gives
            ' 1250. Unweighed quantities must be whole numbers.
            iDeptSale.count = CUInt(quantity * 1000)
            iDeptSale.countPrecition = 3
            iDeptSale.unitType = ItemUnit.ITEM_KILOGRAM
        Else

            iDeptSale.unitType = ItemUnit.ITEM_NONE
            iDeptSale.count = CUInt(quantity)
            iDeptSale.countPrecition = 0

        End If

        iDeptSale.name = itemName
        iDeptSale.barcode = barcode

        If CBool(sepetsatis) Then
            Dim bufferpaket As Byte() = New Byte(1023) {}
            Dim bufferpaketsize As Integer = 0
            ' ExecuteCommand here only encodes the item into the 1024-byte buffer and returns the
            ' used length. Only that many bytes are appended under the Messages.afl tag.
            bufferpaketsize = DeviceLink.ExecuteCommand(bufferpaket, bufferpaket.Length, iDeptSale)
            sonuc = CStr(AppendBasketFrame(Messages.afl(), bufferpaket, bufferpaketsize))
        Else
            Dim retryCount As Integer = 0


            ' Single-sale retry loop. afh or afi resets the state and resends. afj re-registers
            ' with the stored connection settings and resends. afm is resent up to three more
            ' times, so there are at most four sends, after which evrak_belgeiptal runs. Any other
            ' result ends the loop.
            Do While True
                sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), iDeptSale, iYazarKasaDurumu, 10000))
                If sonuc = Messages.afh() Or sonuc = Messages.afi() Then
                    ResetTransactionState()
                ElseIf sonuc = Messages.afm() And retryCount < 3 Then
                    retryCount = retryCount + 1
                Else
                    If sonuc = Messages.afm() And retryCount >= 3 Then
                        ' The result of evrak_belgeiptal is discarded; the caller receives
                        ' Messages.afn passed through HandleDeviceResult.
                        evrak_belgeiptal()
                        sonuc = Messages.afn()
                        Exit Do
                    Else
                        If sonuc = Messages.afj() Then
                            Call yazarkasabagla(okcbaglanti_tip, okcbaglanti_adres, okcbaglanti_serino, sepetsatis, yoneticisifre)
                        Else
                            Exit Do
                        End If

                    End If

                End If
            Loop
        End If


        Return HandleDeviceResult(sonuc)
    End Function

    ''' <summary>
    ''' Reads four exchange profiles into slots 0 to 3. Slot 1 starts from what was read into slot
    ''' 0, then gets a new name and three records for dollar, euro and pound. The whole array is
    ''' written back with yoneticisifre.
    ''' </summary>
    Public Overrides Function programlama_dovizyaz(reserved As String, usdRate As String, eurRate As String, gbpRate As String) As String
        Dim multiCurrencyArray(3) As ExchangeProfile
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, multiCurrencyArray))

        multiCurrencyArray(1) = multiCurrencyArray(0)
        multiCurrencyArray(1).ProfileName = Messages.afo()
        multiCurrencyArray(1).NumberOfCurrency = 3
        multiCurrencyArray(1).ExchangeRecords(0).code = CurrencyCode.CURRENCY_DOLAR
        ' Rates are scaled by 10000 to match numberOfCentDigit 4, so "36.1234" becomes 361234.
        multiCurrencyArray(1).ExchangeRecords(0).rate = CULng(usdRate * 10000)
        multiCurrencyArray(1).ExchangeRecords(0).centSeperator = 44
        multiCurrencyArray(1).ExchangeRecords(0).locationOfSign = 82
        multiCurrencyArray(1).ExchangeRecords(0).numberOfCentDigit = 4
        multiCurrencyArray(1).ExchangeRecords(0).prefix = Messages.afp()
        multiCurrencyArray(1).ExchangeRecords(0).sign = Messages.afq()
        multiCurrencyArray(1).ExchangeRecords(0).tousandSeperator = 46
        multiCurrencyArray(1).ExchangeRecords(1).code = CurrencyCode.CURRENCY_EU
        multiCurrencyArray(1).ExchangeRecords(1).rate = CULng(eurRate * 10000)
        multiCurrencyArray(1).ExchangeRecords(1).centSeperator = 44
        multiCurrencyArray(1).ExchangeRecords(1).locationOfSign = 82
        multiCurrencyArray(1).ExchangeRecords(1).numberOfCentDigit = 4
        multiCurrencyArray(1).ExchangeRecords(1).prefix = Messages.zj()
        multiCurrencyArray(1).ExchangeRecords(1).sign = Messages.afr()
        multiCurrencyArray(1).ExchangeRecords(1).tousandSeperator = 46
        multiCurrencyArray(1).ExchangeRecords(2).code = CurrencyCode.CURRENCY_GPR
        multiCurrencyArray(1).ExchangeRecords(2).rate = CULng(gbpRate * 10000)
        multiCurrencyArray(1).ExchangeRecords(2).centSeperator = 44
        multiCurrencyArray(1).ExchangeRecords(2).locationOfSign = 82
        multiCurrencyArray(1).ExchangeRecords(2).numberOfCentDigit = 4
        multiCurrencyArray(1).ExchangeRecords(2).prefix = Messages.afs()
        multiCurrencyArray(1).ExchangeRecords(2).sign = Messages.aft()
        multiCurrencyArray(1).ExchangeRecords(2).tousandSeperator = 46

        ' The raw write reply is returned without HandleDeviceResult, unlike the document methods.
        sonuc = CStr(DeviceLink.ExecuteCommand(CurrentInterface, yoneticisifre, 1, 1, multiCurrencyArray))

        Return sonuc
    End Function

    ''' <summary>
    ''' Basket mode sends the collected frames under Messages.afu and returns any exception message
    ''' as it is. Otherwise nothing is sent and the sonuc left by the previous call is handled
    ''' again.
    ''' </summary>
    Public Overrides Function evrak_sepetyazdir() As String

        If CBool(sepetsatis) Then
            Try
                sonuc = CStr(SendBasket(Messages.afu()))

            Catch ex As Exception
                Return ex.Message
            End Try
        End If

        Return HandleDeviceResult(sonuc)

    End Function
End Class
End Namespace
