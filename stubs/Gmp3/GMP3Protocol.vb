' STAND-IN for the GMP3 device library's protocol class (namespace Arcelik.Okc.External), which cannot be
' had. Written from OkcTerminal's calls only. It is a plain in-memory device: it pairs at once, keeps the
' open receipt (lines, basket, adjustments, payments, totals), Z and receipt numbers, the electronic
' journal, header lines, sections, VAT and currency tables, and answers every call from that state.
Namespace Arcelik.Okc.External

    ''' <summary>
    ''' Each instance keeps its own receipt, Z and receipt numbers, journal and tables, but the list
    ''' of added serials and the started flag are shared by all instances, so waitForDevicePaired
    ''' succeeds only after addDevice for that serial and startService have both been called. Until
    ''' then, calls that check pairing answer NOT_PAIRED. Calls that take a receipt id go through
    ''' Check, which also needs an open receipt whose handle matches the one beginSaleReceipt
    ''' returned. Pay converts each amount by its currency rate, and once the amount paid reaches
    ''' Total it records a journal entry, adds to the daily figures and closes the receipt. Reports
    ''' are refused while a receipt is open.
    ''' </summary>
    Public Class GMP3Protocol

        Public Delegate Function OnPaymentDetailedResultCallback(status As ARStatus, details As PaymentDetails) As String

        ' Status codes this stand-in answers with (0 is OK), and their texts.
        Private Const NOT_PAIRED As Integer = 1, NO_RECEIPT As Integer = 2, RECEIPT_OPEN As Integer = 3
        Private Const WRONG_RECEIPT As Integer = 4, INVALID_VALUE As Integer = 5, WRONG_PASSWORD As Integer = 6
        Private Shared ReadOnly Texts() As String = {"OK", "Device not paired", "No receipt is open", "A receipt is already open",
                                                     "Unknown receipt", "Invalid value", "Wrong password"}

        Private Shared ReadOnly Devices As New List(Of String)
        Private Shared serviceStarted As Boolean

        Private Class Line
            Public name As String, amount As Double
        End Class
        Private Class JournalEntry
            Public z As Integer, no As Integer, time As DateTime, total As Double
        End Class

        Private ReadOnly serial As String
        Private paired As Boolean
        Private zNo As Integer = 1, receiptNo As Integer, receiptHandle As Integer
        Private receiptOpen As Boolean
        Private ReadOnly lines As New List(Of Line), basket As New List(Of Line)
        Private paid As Double
        Private lastStatus As ReceiptStatus
        Private dailyTotal As Double, dailyCount As Integer, cardTotal As Double
        Private ReadOnly journal As New List(Of JournalEntry), zReports As New List(Of DateTime)
        Private ReadOnly printout As New List(Of String)
        Private ReadOnly headers(9) As String
        Private ReadOnly vats() As Double = {0, 1, 10, 20, 0, 0, 0, 0}
        Private ReadOnly vatCount As Integer = 4
        Private ReadOnly sections(7) As SectionInfo
        Private ReadOnly currencies(11) As CurrencyTable
        Private receiptLimit As Double
        Private ReadOnly cashierPasswords As New Dictionary(Of Integer, String)
        Private ReadOnly banks() As String = {"BANKA 1", "BANKA 2", "BANKA 3"}

        Public Sub New(serial As String)
            Me.serial = serial
            ' A new device has one section programmed for each VAT rate; the other slots stay empty.
            For i As Integer = 0 To vatCount - 1
                sections(i).descr = "DEPARTMAN " & (i + 1)
                sections(i).vatId = 1 + (i Mod vatCount)
            Next
            For i As Integer = 0 To 11
                currencies(i).currencyId = CType(i, CurrencyID)
                currencies(i).descr = ""
            Next
            currencies(0).descr = "TL"
            currencies(0).rate = 1
        End Sub

        Public Shared Function addDevice(serial As String) As ARStatus
            If Not Devices.Contains(serial) Then Devices.Add(serial)
            Return ARStatus.OK
        End Function
        Public Shared Function addSerialPort(port As String) As ARStatus
            Return ARStatus.OK
        End Function
        Public Shared Function startService() As ARStatus
            serviceStarted = True
            Return ARStatus.OK
        End Function

        Public Function strerror(status As ARStatus) As String
            Dim code As Integer = Math.Abs(CInt(status))
            If code < Texts.Length Then Return Texts(code)
            Return "Error " & code
        End Function

        ''' <summary>Pairs at once when the device was added and the service started.</summary>
        Public Function waitForDevicePaired(timeout As Integer) As ARStatus
            paired = serviceStarted AndAlso Devices.Contains(serial)
            Return Status(If(paired, 0, NOT_PAIRED))
        End Function
        Public Function removeDevice(serialNo As String) As ARStatus
            If serialNo <> serial Then Return Status(INVALID_VALUE)
            Devices.Remove(serial)
            paired = False
            Return ARStatus.OK
        End Function
        Public Function getDeviceStatus() As ARStatus
            Return Status(If(paired, 0, NOT_PAIRED))
        End Function
        Public Function setPaymentTimeout(seconds As Integer) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            Return ARStatus.OK
        End Function
        Public Function getNETLibVersion(ByRef version As String) As ARStatus
            version = "GMP3 stand-in 1.0"
            Return ARStatus.OK
        End Function
        Public Function getOkcSoftwareVersion(ByRef version As String) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            version = "ÖKC stand-in " & serial
            Return ARStatus.OK
        End Function

        ' ---- users ----
        Public Function loginCashier(id As Integer, password As String) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If cashierPasswords.ContainsKey(id) AndAlso cashierPasswords(id) <> password Then Return Status(WRONG_PASSWORD)
            Return ARStatus.OK
        End Function
        Public Function loginAdmin(password As Integer) As ARStatus
            Return Status(If(paired, 0, NOT_PAIRED))
        End Function
        Public Function setCashier(id As CashierID, name As String, password As String, state As CashierStatus) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            cashierPasswords(CInt(id)) = password
            Return ARStatus.OK
        End Function

        ' ---- documents ----
        ''' <summary>Opens a receipt and returns its handle, or a negative status.</summary>
        Public Function beginSaleReceipt() As Integer
            If Not paired Then Return -NOT_PAIRED
            If receiptOpen Then Return -RECEIPT_OPEN
            receiptOpen = True
            receiptNo += 1
            receiptHandle += 1
            lines.Clear() : basket.Clear() : paid = 0
            lastStatus = New ReceiptStatus()
            printout.Add("RECEIPT " & receiptNo & " Z " & zNo)
            Return receiptHandle
        End Function
        Public Function billInfoReceipt(name As String, address As String, taxNo As String) As ARStatus
            Return SetCustomer(name & " " & address & " " & taxNo)
        End Function
        Public Function e_BillInfoReceipt(name As String, dispatch As dispatchSelection) As ARStatus
            Return SetCustomer(name)
        End Function
        Public Function e_ArchiveInfoReceipt(name As String, dispatch As dispatchSelection) As ARStatus
            Return SetCustomer(name)
        End Function
        Public Function createBasketWithDiscount(id As Integer) As ARStatus
            Return Status(Check(id))
        End Function
        Public Function advanceInfoReceipt(billDate As String, billNo As String, amount As Double) As ARStatus
            Dim s As ARStatus = SetCustomer(billNo & " " & billDate)
            If s = ARStatus.OK Then AddLine("AVANS", amount)
            Return s
        End Function
        Public Function collectionInfoReceipt(name As String, address As String, amount As Double, taxNo As String, billDate As BillDate) As ARStatus
            Dim s As ARStatus = SetCustomer(name & " " & taxNo & " " & billDate.day & "." & billDate.month & "." & billDate.year)
            If s = ARStatus.OK Then AddLine("TAHSILAT", amount)
            Return s
        End Function

        ' ---- items and basket ----
        Public Function printProductItem(item As Item) As ARStatus
            Return PrintBySection(item.name, item.price * item.quantity, CInt(item.section))
        End Function
        Public Function printProductItemByVat(item As Item, id As Integer) As ARStatus
            Dim c As Integer = Check(id)
            If c <> 0 Then Return Status(c)
            AddLine(item.name, item.price * item.quantity)
            Return ARStatus.OK
        End Function
        Public Function addItem2BasketWithDiscount(id As Integer, item As ItemWithDiscount) As ARStatus
            Dim c As Integer = Check(id)
            If c = 0 AndAlso (item.section < 1 OrElse item.section > sections.Length) Then c = INVALID_VALUE
            If c <> 0 Then Return Status(c)
            Dim amount As Double = item.price * item.quantity
            If item.discountType <> DiscountType.NO_DISCOUNT Then amount -= item.discountValue
            basket.Add(New Line With {.name = item.name, .amount = amount})
            Return ARStatus.OK
        End Function
        Public Function addItem2BasketByVat(id As Integer, item As Item) As ARStatus
            Dim c As Integer = Check(id)
            If c <> 0 Then Return Status(c)
            basket.Add(New Line With {.name = item.name, .amount = item.price * item.quantity})
            Return ARStatus.OK
        End Function
        ''' <summary>Prints the basket's items onto the receipt.</summary>
        Public Function printProductItems(id As Integer) As ARStatus
            Dim c As Integer = Check(id)
            If c <> 0 Then Return Status(c)
            For Each l As Line In basket
                AddLine(l.name, l.amount)
            Next
            basket.Clear()
            Return ARStatus.OK
        End Function
        Public Function printProductItemsWithDiscount(id As Integer, type As DiscountType, value As Double) As ARStatus
            Dim s As ARStatus = printProductItems(id)
            If s = ARStatus.OK AndAlso type <> DiscountType.NO_DISCOUNT Then AddLine("INDIRIM", -value)
            Return s
        End Function
        ''' <summary>Empties the basket; an unpaid open receipt is voided with it.</summary>
        Public Function clearBasketWithDiscount(id As Integer) As ARStatus
            basket.Clear()
            If receiptOpen Then
                Dim c As Integer = Check(id)
                If c <> 0 Then Return Status(c)
                VoidOpenReceipt()
            End If
            Return ARStatus.OK
        End Function
        Public Function printReceiptVoid() As ARStatus
            If Not receiptOpen Then Return Status(NO_RECEIPT)
            VoidOpenReceipt()
            Return ARStatus.OK
        End Function
        Public Function receiptAdjustment(label As String, mode As AdjustmentMode, type As AdjustmentType, value As Double, id As Integer) As ARStatus
            Dim c As Integer = Check(id)
            If c = 0 AndAlso value < 0 Then c = INVALID_VALUE
            If c <> 0 Then Return Status(c)
            Dim amount As Double = If(type = AdjustmentType.ADJUSTMENT_PERCENT, Math.Round(Total() * value / 100, 2), value)
            AddLine(label, If(mode = AdjustmentMode.ADJUSTMENT_DECREMENT, -amount, amount))
            Return ARStatus.OK
        End Function
        ''' <summary>SUBTOTAL_PAYMENT is what is left to pay (0 once the receipt is closed); SUBTOTAL_VAT the total.</summary>
        Public Function receiptSubtotal(id As Integer, ByRef subtotal As Double, type As SubtotalType) As ARStatus
            If Not receiptOpen Then
                subtotal = 0
                Return Status(NO_RECEIPT)
            End If
            subtotal = If(type = SubtotalType.SUBTOTAL_PAYMENT, Math.Max(0, Total() - paid), Total())
            Return ARStatus.OK
        End Function

        ' ---- payments ----
        Public Function paymentItemDetailed(label As String, type As PaymentType, currency As CurrencyID, id As Integer, ByRef details As PaymentDetails, amount As Double, bank As BankOperatorId) As ARStatus
            Return Pay(label, currency, id, amount, details)
        End Function
        Public Function paymentItemCreditDetailed(label As String, currency As CurrencyID, id As Integer, callback As OnPaymentDetailedResultCallback, amount As Double, bank As BankOperatorId) As ARStatus
            Dim details As PaymentDetails
            Dim s As ARStatus = Pay(label, currency, id, amount, details)
            If s = ARStatus.OK Then cardTotal += amount
            callback(s, details)
            Return s
        End Function
        Public Function paymentItemFoodCard(label As String, currency As CurrencyID, id As Integer, amount As Double, foodOperator As FoodCardOperatorId) As ARStatus
            Dim details As PaymentDetails
            Return Pay(label, currency, id, amount, details)
        End Function
        Public Function queryReceiptStatus(id As Integer, ByRef state As ReceiptStatus) As ARStatus
            If id <> receiptHandle Then Return Status(WRONG_RECEIPT)
            state = lastStatus
            Return ARStatus.OK
        End Function

        ' ---- reports ----
        Public Function printDailyXReport() As ARStatus
            Return Report("X RAPORU Z " & zNo & " FIS " & dailyCount & " TOPLAM " & dailyTotal.ToString("0.00"))
        End Function
        ''' <summary>Closes the day: the Z number goes up and receipt numbers start again.</summary>
        Public Function printDailyZReport() As ARStatus
            Dim s As ARStatus = Report("Z RAPORU " & zNo & " FIS " & dailyCount & " TOPLAM " & dailyTotal.ToString("0.00"))
            If s = ARStatus.OK Then
                zReports.Add(Now)
                zNo += 1 : receiptNo = 0 : dailyTotal = 0 : dailyCount = 0
            End If
            Return s
        End Function
        Public Function printEJReport(mode As EJReportMode) As ARStatus
            Return EJ(journal.FindAll(Function(e) e Is journal(journal.Count - 1)), journal.Count > 0)
        End Function
        Public Function printEJReportBetweenZReceiptNo(mode As EJReportMode, z1 As Integer, no1 As Integer, z2 As Integer, no2 As Integer) As ARStatus
            Return EJ(journal.FindAll(Function(e) (e.z > z1 OrElse (e.z = z1 AndAlso e.no >= no1)) AndAlso (e.z < z2 OrElse (e.z = z2 AndAlso e.no <= no2))), z1 <= z2)
        End Function
        Public Function printfEJReportBetweenDates(mode As EJReportMode, d1 As EJReportDate, d2 As EJReportDate) As ARStatus
            Dim t1 As New DateTime(d1.year, d1.month, d1.day, d1.hour, d1.minute, 0), t2 As New DateTime(d2.year, d2.month, d2.day, d2.hour, d2.minute, 0)
            Return EJ(journal.FindAll(Function(e) e.time >= t1 AndAlso e.time <= t2), t1 <= t2)
        End Function
        Public Function printPastFiscalReportBetweenDates(d1 As FiscalReportDate, d2 As FiscalReportDate) As ARStatus
            Dim t1 As New DateTime(d1.year, d1.month, d1.day), t2 As New DateTime(d2.year, d2.month, d2.day)
            If t1 > t2 Then Return Status(INVALID_VALUE)
            Return Report("MALI RAPOR " & zReports.FindAll(Function(t) t.Date >= t1 AndAlso t.Date <= t2).Count & " Z")
        End Function
        Public Function printPastFiscalReportBetweenZNo(z1 As Integer, z2 As Integer) As ARStatus
            If z1 < 1 OrElse z1 > z2 Then Return Status(INVALID_VALUE)
            Return Report("MALI RAPOR Z " & z1 & "-" & z2)
        End Function
        Public Function bankBatchClose() As ARStatus
            Dim s As ARStatus = Report("BANKA GUN SONU " & cardTotal.ToString("0.00"))
            If s = ARStatus.OK Then cardTotal = 0
            Return s
        End Function

        ' ---- screen ----
        Public Function printInfoLines(location As InfoLineLocation, style As InfoLineStyle, text As String) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            Return ARStatus.OK
        End Function
        Public Function closeLcdInfoScreen() As ARStatus
            Return ARStatus.OK
        End Function

        ' ---- tables and settings ----
        Public Function getZNo(id As Integer, ByRef z As Integer) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            z = zNo
            Return ARStatus.OK
        End Function
        Public Function getReceiptNo(id As Integer, ByRef no As Integer) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            no = receiptNo
            Return ARStatus.OK
        End Function
        Public Function getBankList(list As List(Of OperatorIdBankPair)) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            For Each b As String In banks
                list.Add(New OperatorIdBankPair With {.name = b})
            Next
            Return ARStatus.OK
        End Function
        Public Function getVATsTable(ByRef table As VatsTable) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            table.vat = New VatInfo(vats.Length - 1) {}
            For i As Integer = 0 To vats.Length - 1
                table.vat(i).vatRate = vats(i)
            Next
            table.vat_count = vatCount
            Return ARStatus.OK
        End Function
        Public Function getSectionsTable(ByRef table As SectionsTable) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            table.section = CType(sections.Clone(), SectionInfo())
            table.section_count = Array.FindLastIndex(sections, Function(s) s.descr IsNot Nothing) + 1
            Return ARStatus.OK
        End Function
        ''' <summary>Section 1 to 8; vatId is 1-based in the VAT table.</summary>
        Public Function setSectionTable(descr As String, id As SectionID, price As Double, vatId As Integer, limit As Double) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If id < 1 OrElse id > sections.Length OrElse vatId < 1 OrElse vatId > vatCount Then Return Status(INVALID_VALUE)
            sections(id - 1).descr = descr : sections(id - 1).vatId = vatId : sections(id - 1).limit = limit
            Return ARStatus.OK
        End Function
        Public Function getCurrencyTable(id As CurrencyID, ByRef table As CurrencyTable) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If id < 0 OrElse id > 11 Then Return Status(INVALID_VALUE)
            table = currencies(id)
            Return ARStatus.OK
        End Function
        Public Function setCurrencyTable(id As CurrencyID, descr As String, rate As Double) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If id < 1 OrElse id > 11 OrElse rate <= 0 Then Return Status(INVALID_VALUE)
            currencies(id).descr = descr : currencies(id).rate = rate
            Return ARStatus.OK
        End Function
        Public Function getReceiptLimit(ByRef limit As Double) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            limit = receiptLimit
            Return ARStatus.OK
        End Function
        Public Function setReceiptLimit(limit As Double) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If limit < 0 Then Return Status(INVALID_VALUE)
            receiptLimit = limit
            Return ARStatus.OK
        End Function
        ''' <summary>Header lines 0 to 9.</summary>
        Public Function getHeaderLine(index As Integer, ByRef header As HeaderInfo) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If index < 0 OrElse index > 9 Then Return Status(INVALID_VALUE)
            header.descr = headers(index)
            Return ARStatus.OK
        End Function
        Public Function setHeaderLine(index As Integer, text As String, style As HeaderStyle) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If index < 0 OrElse index > 9 Then Return Status(INVALID_VALUE)
            headers(index) = text
            Return ARStatus.OK
        End Function

        ' ---- the receipt kept in memory ----
        Private Shared Function Status(code As Integer) As ARStatus
            Return CType(code, ARStatus)
        End Function
        Private Function Check(id As Integer) As Integer
            If Not paired Then Return NOT_PAIRED
            If Not receiptOpen Then Return NO_RECEIPT
            If id <> receiptHandle Then Return WRONG_RECEIPT
            Return 0
        End Function
        Private Function SetCustomer(text As String) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If Not receiptOpen Then Return Status(NO_RECEIPT)
            printout.Add(text)
            Return ARStatus.OK
        End Function
        Private Function Total() As Double
            Dim sum As Double = 0
            For Each l As Line In lines
                sum += l.amount
            Next
            Return Math.Round(sum, 2)
        End Function
        Private Sub AddLine(name As String, amount As Double)
            lines.Add(New Line With {.name = name, .amount = Math.Round(amount, 2)})
            printout.Add(name & " " & amount.ToString("0.00"))
        End Sub
        Private Function PrintBySection(name As String, amount As Double, section As Integer) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If Not receiptOpen Then Return Status(NO_RECEIPT)
            If section < 1 OrElse section > sections.Length Then Return Status(INVALID_VALUE)
            AddLine(name, amount)
            Return ARStatus.OK
        End Function
        Private Sub VoidOpenReceipt()
            lines.Clear() : basket.Clear() : paid = 0
            receiptOpen = False
            printout.Add("IPTAL")
        End Sub
        ''' <summary>Takes a payment (converted by the currency's rate); the receipt closes once it is paid in full.</summary>
        Private Function Pay(label As String, currency As CurrencyID, id As Integer, amount As Double, ByRef details As PaymentDetails) As ARStatus
            Dim c As Integer = Check(id)
            If c = 0 AndAlso (currency < 0 OrElse currency > 11 OrElse currencies(currency).rate <= 0 OrElse amount <= 0) Then c = INVALID_VALUE
            If c <> 0 Then
                lastStatus = New ReceiptStatus With {.statusCode = 4, .descr = strerror(Status(c))}
                Return Status(c)
            End If
            paid += Math.Round(amount * currencies(currency).rate, 2)
            printout.Add(label & " " & amount.ToString("0.00"))
            lastStatus = New ReceiptStatus With {.statusCode = 5, .descr = label}
            details.is_payment_completed = paid >= Total()
            If details.is_payment_completed Then
                journal.Add(New JournalEntry With {.z = zNo, .no = receiptNo, .time = Now, .total = Total()})
                dailyTotal += Total() : dailyCount += 1
                receiptOpen = False
                printout.Add("TOPLAM " & Total().ToString("0.00") & " PARA USTU " & (paid - Total()).ToString("0.00"))
            End If
            Return ARStatus.OK
        End Function
        Private Function Report(text As String) As ARStatus
            If Not paired Then Return Status(NOT_PAIRED)
            If receiptOpen Then Return Status(RECEIPT_OPEN)
            printout.Add(text)
            Return ARStatus.OK
        End Function
        Private Function EJ(entries As List(Of JournalEntry), valid As Boolean) As ARStatus
            If Not valid OrElse entries.Count = 0 Then Return Status(INVALID_VALUE)
            Dim s As ARStatus = Report("EKU " & entries.Count & " FIS")
            If s = ARStatus.OK Then entries.ForEach(Sub(e) printout.Add("Z " & e.z & " FIS " & e.no & " " & e.total.ToString("0.00")))
            Return s
        End Function

    End Class

End Namespace
