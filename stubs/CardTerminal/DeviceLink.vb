' STAND-IN for the card-terminal device SDK (DeviceLink), which is not to be had.
' An in-memory device that connects at once and keeps one receipt (lines, discounts, payments,
' totals), the header, the VAT, department, currency-profile and application tables, the receipt
' limit and the Z and receipt numbers, and answers from them. Result code 0 = OK. Parameters
' whose type is a project type are Object and used late-bound (this library cannot reference App).
Namespace DateCalculators
    ''' <summary>
    ''' Ticket types set on an open transaction (this library's own numbering).
    ''' </summary>
    Public Enum CommandCodes
        TProcessSale
        TInvoice
        TAvans
        MealCardCode
        TRefund
        TOtopark
        TKasaAvans
        TPayment
        T_E_IrsaliyeBilgi
    End Enum

    ''' <summary>
    ''' The device's state and the commands that carry data.
    ''' </summary>
    Public Module DeviceLink
        Friend Const ERR_NO_TRANSACTION As UInteger = 1001, ERR_NOT_PAID As UInteger = 1002, ERR_NOT_FOUND As UInteger = 1003, ERR_RECEIPT_OPEN As UInteger = 1004

        Friend Class Line
            Public name As String, deptIndex As Byte, amount As Long, voided As Boolean
        End Class

        Friend Handle As ULong, TicketType As Integer = -1, Voided As Boolean
        Friend Lines As New List(Of Line), Payments As New List(Of Long)
        Friend Discount As Long, ExtraAmount As Long, Printed As New List(Of String)
        Friend ZNo As UInteger = 1, FNo As UInteger = 0
        Friend Header() As String = {"ORNEK MAGAZA", "", "CADDE 1", "", "ISTANBUL", "VD", "1234567890", "", "", ""}
        Friend VatRates() As UShort = {0, 100, 1000, 2000, 800, 1800, 0, 0}
        Friend DeptNames() As String = {"DEPARTMAN1", "DEPARTMAN2", "DEPARTMAN3", "DEPARTMAN4", "DEPARTMAN5", "DEPARTMAN6", "DEPARTMAN7", "DEPARTMAN8", "DEPARTMAN9", "DEPARTMAN10", "DEPARTMAN11", "DEPARTMAN12"}
        Friend DeptTax() As Byte = {1, 2, 3, 1, 2, 3, 1, 2, 3, 1, 2, 3}
        Friend DeptLimit(11) As ULong, DeptLunch(11) As Byte
        Friend Profiles(3) As Object
        Friend Apps() As Object = {New Object() {1US, "BANKA A", 16}, New Object() {2US, "BANKA B", 16}, New Object() {3US, "YEMEK KARTI", 8}}
        Friend Params As New Dictionary(Of UInteger, Byte())

        ''' <summary>
        ''' What is due: the lines less the discounts, plus cash in/out and advance amounts.
        ''' </summary>
        Friend Function Total() As Long
            Dim sum As Long = ExtraAmount - Discount
            For Each l In Lines
                If Not l.voided Then sum += l.amount
            Next
            Return Math.Max(sum, 0)
        End Function

        Friend Function Paid() As Long
            Return Payments.Sum()
        End Function

        Friend Function IsOpen(h As ULong) As Boolean
            Return Handle <> 0 AndAlso h = Handle
        End Function

        ''' <summary>
        ''' Fills a ReceiptData (late-bound) from the current receipt.
        ''' </summary>
        Friend Function Fill(rec As Object, code As UInteger) As UInteger
            If rec Is Nothing Then Return code
            rec.TotalReceiptAmount = CUInt(Total())
            rec.TotalReceiptPayment = CUInt(Paid())
            rec.KasaAvansAmount = CUInt(If(TicketType = CommandCodes.TKasaAvans OrElse TicketType = CommandCodes.TPayment, ExtraAmount, 0))
            rec.ZNo = ZNo
            rec.FNo = FNo
            Dim pays As Array = rec.stPayment
            Dim due As Long = Total()
            For k As Integer = 0 To pays.Length - 1
                If pays.GetValue(k) Is Nothing Then pays.SetValue(Activator.CreateInstance(pays.GetType().GetElementType()), k)
                Dim p As Object = pays.GetValue(k)
                p.payAmount = CUInt(If(k < Payments.Count, Payments(k), 0))
                p.orgAmount = CUInt(If(k < Payments.Count, due, 0))
                If k < Payments.Count Then due = Math.Max(due - Payments(k), 0)
            Next
            Return code
        End Function

        Friend Function Element(arr As Array, k As Integer) As Object
            If arr.GetValue(k) Is Nothing Then arr.SetValue(Activator.CreateInstance(arr.GetType().GetElementType()), k)
            Return arr.GetValue(k)
        End Function

        Private Function AddLine(item As Object) As UInteger
            If item.deptIndex > 11 Then Return ERR_NOT_FOUND
            Dim count As Double = item.count / 10 ^ item.countPrecition
            Lines.Add(New Line With {.name = item.name, .deptIndex = item.deptIndex, .amount = CLng(item.amount * count)})
            Return 0
        End Function

        ''' <summary>Reads the header (10 fields).</summary>
        Public Function ExecuteCommand(i As UInteger, flag As Integer, ByRef merchant As Object, ByRef count As UShort, t As Integer) As UInteger
            Dim names() As String = {"szMerchName1", "szMerchName2", "szMerchAddr1", "szMerchAddr2", "szMerchAddr3", "VATOffice", "VATNumber", "MersisNo", "TicariSicilNo", "WebAddress"}
            For k As Integer = 0 To 9
                merchant.GetType().GetField(names(k)).SetValue(merchant, Header(k))
            Next
            count = 10
            Return 0
        End Function

        ''' <summary>Writes the header.</summary>
        Public Function ExecuteCommand(i As UInteger, password As String, flags As UShort, flags2 As UShort, merchant As Object, t As Integer) As UInteger
            ' Both flag values are ignored, the password is not checked, and the ten header fields
            ' are stored exactly as given.
            Header = {merchant.szMerchName1, merchant.szMerchName2, merchant.szMerchAddr1, merchant.szMerchAddr2, merchant.szMerchAddr3, merchant.VATOffice, merchant.VATNumber, merchant.MersisNo, merchant.TicariSicilNo, merchant.WebAddress}
            Return 0
        End Function

        ''' <summary>Reads the ECR configuration.</summary>
        Public Function ExecuteCommand(i As UInteger, ByRef status As Object, t As Integer) As UInteger
            ' The stub returns success without writing anything into status, so callers get back
            ' whatever configuration object they passed in rather than the device's ECR settings.
            Return 0
        End Function

        ''' <summary>Registers the external device; the pairing is valid for a year.</summary>
        Public Function ExecuteCommand(i As UInteger, process As Object, ByRef hash As Object, t As Integer) As UInteger
            ' The process data is not read and registration always succeeds, so every caller gets
            ' a pairing that expires one year from the current date.
            hash.szHashExpireDate = Now.AddYears(1).ToString("yyyyMMdd")
            Return 0
        End Function

        ''' <summary>Reads the current receipt into rec.</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, option1 As Byte, rec As Object, t As Integer) As UInteger
            Return Fill(rec, 0)
        End Function

        ''' <summary>
        ''' Sends a record on the open receipt: invoice data, a sale item, a payment or waybill data.
        ''' </summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, data As Object, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            Select Case data.GetType().Name
                Case "ItemRecord"
                    Return Fill(rec, AddLine(data))
                Case "PaymentItem"
                    Dim amount As Long = data.payAmount
                    If amount = 0 Then amount = Math.Max(Total() - Paid(), 0)
                    Payments.Add(amount)
            End Select
            Return Fill(rec, 0)
        End Function

        ''' <summary>Advance (amount in hundredths) with the customer's name and numbers.</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, amount As Integer, rec As Object, name As String, vkn As String, tckn As String, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            ExtraAmount += amount
            Return Fill(rec, 0)
        End Function

        ''' <summary>Parking receipt: the plate.</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, plate As String, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            ' The plate is accepted but not stored, so it never appears in Printed or in the
            ' receipt data.
            Return Fill(rec, 0)
        End Function

        ''' <summary>Voids line number lineNo (1-based).</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, lineNo As UShort, count As Integer, flag As Integer, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            If lineNo < 1 OrElse lineNo > Lines.Count Then Return Fill(rec, ERR_NOT_FOUND)
            Lines(lineNo - 1).voided = True
            Return Fill(rec, 0)
        End Function

        ''' <summary>Reads the current ticket (Z and receipt numbers, totals).</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, rec As Object, t As Integer) As UInteger
            Return Fill(rec, 0)
        End Function

        ''' <summary>Encodes an item for the basket: a 2-byte length, then the fields as text.</summary>
        Public Function ExecuteCommand(buf As Byte(), length As Integer, item As Object) As Integer
            Dim fields As String = String.Join(ChrW(31), item.name, item.barcode, item.deptIndex, item.amount, item.count, item.countPrecition, item.currency)
            Dim b As Byte() = Text.Encoding.UTF8.GetBytes(fields)
            buf(0) = CByte(b.Length And &HFF) : buf(1) = CByte(b.Length >> 8)
            Array.Copy(b, 0, buf, 2, b.Length)
            Return b.Length + 2
        End Function

        ''' <summary>Reads the four currency profiles.</summary>
        Public Function ExecuteCommand(i As UInteger, profiles As Object) As UInteger
            Dim arr As Array = profiles
            For k As Integer = 0 To Math.Min(arr.Length, 4) - 1
                Dim p As Object = Element(arr, k), s As Object() = Profiles(k)
                If s Is Nothing Then s = {If(k = 0, "TL", ""), CByte(If(k = 0, 1, 0)), New Object(5) {}} : Profiles(k) = s
                p.ProfileName = s(0)
                p.NumberOfCurrency = s(1)
                Dim recs As Array = p.ExchangeRecords
                For r As Integer = 0 To recs.Length - 1
                    Dim e As Object = Element(recs, r), v As Object() = s(2)(r)
                    If v Is Nothing Then v = {CUShort(If(k = 0 AndAlso r = 0, 949, 0)), CULng(If(k = 0 AndAlso r = 0, 10000, 0)), CByte(4), CByte(44), CByte(46), CByte(82), "", ""}
                    e.code = v(0) : e.rate = v(1) : e.numberOfCentDigit = v(2) : e.centSeperator = v(3) : e.tousandSeperator = v(4) : e.locationOfSign = v(5) : e.prefix = v(6) : e.sign = v(7)
                Next
            Next
            Return 0
        End Function

        ''' <summary>Writes the currency profiles.</summary>
        Public Function ExecuteCommand(i As UInteger, password As String, flag1 As Integer, flag2 As Integer, profiles As Object) As UInteger
            Dim arr As Array = profiles
            For k As Integer = 0 To Math.Min(arr.Length, 4) - 1
                Dim p As Object = arr.GetValue(k)
                If p Is Nothing Then Continue For
                Dim recs As Array = p.ExchangeRecords, rows(5) As Object
                For r As Integer = 0 To Math.Min(recs.Length, 6) - 1
                    Dim e As Object = recs.GetValue(r)
                    If e IsNot Nothing Then rows(r) = New Object() {e.code, e.rate, e.numberOfCentDigit, e.centSeperator, e.tousandSeperator, e.locationOfSign, e.prefix, e.sign}
                Next
                Profiles(k) = New Object() {p.ProfileName, p.NumberOfCurrency, rows}
            Next
            Return 0
        End Function

        ''' <summary>Percentage discount on line lineNo (1-based), or on the receipt for 65535.</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, percent As Byte, text As String, rec As Object, lineNo As UShort, flag As Integer, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            If lineNo = 65535 Then
                Discount += (Total() + Discount - ExtraAmount) * percent \ 100
            ElseIf lineNo >= 1 AndAlso lineNo <= Lines.Count Then
                Discount += Lines(lineNo - 1).amount * percent \ 100
            Else
                Return Fill(rec, ERR_NOT_FOUND)
            End If
            Return Fill(rec, 0)
        End Function

        ''' <summary>Runs a report; type 2 is the Z report (not with a receipt open).</summary>
        Public Function ExecuteCommand(i As UInteger, reportType As Integer, report As Object, t As Integer) As UInteger
            If reportType = 2 Then
                If Handle <> 0 Then Return ERR_RECEIPT_OPEN
                ZNo += 1UI
                FNo = 0
            End If
            ' A report is only added to Printed as a line of text, and every report type succeeds.
            ' Only type 2 changes any state: it raises ZNo and resets FNo.
            Printed.Add("REPORT " & reportType)
            Return 0
        End Function

        ''' <summary>Bank end of day: one result per bank application.</summary>
        Public Function ExecuteCommand(i As UInteger, bankId As UShort, ByRef count As UShort, ByRef results As Object, t As Integer) As UInteger
            Dim arr As Array = results
            count = 0
            For Each a As Object() In Apps
                If (a(2) And 16) <> 0 AndAlso (bankId = 0 OrElse bankId = a(0)) AndAlso count < arr.Length Then
                    Dim r As Object = Element(arr, count)
                    r.bkmId = CShort(a(0)) : r.rescode = 0S
                    count += 1US
                End If
            Next
            Return 0
        End Function

        ''' <summary>Lists the applications whose type matches the filter bits.</summary>
        Public Function ExecuteCommand(i As UInteger, ByRef count As Byte, ByRef found As Byte, apps As Object, filter As UShort) As UInteger
            Dim arr As Array = apps
            found = 0
            For Each a As Object() In DeviceLink.Apps
                If (a(2) And filter) <> 0 AndAlso found < arr.Length Then
                    Dim e As Object = Element(arr, found)
                    e.u16AppId = a(0) : e.name = Text.Encoding.ASCII.GetBytes(a(1))
                    found += 1
                End If
            Next
            count = found
            Return 0
        End Function

        ''' <summary>Reads the VAT table (TaxRateRecord()) or the departments (ProductItem()).</summary>
        Public Function ExecuteCommand(i As UInteger, ByRef count As Integer, ByRef total As Integer, table As Object, max As Integer) As UInteger
            Dim arr As Array = table
            Dim et As Type = arr.GetType().GetElementType()
            Dim n As Integer = If(et.Name = "ProductItem", DeptNames.Length, VatRates.Length)
            count = Math.Min(Math.Min(n, max), arr.Length)
            total = n
            For k As Integer = 0 To count - 1
                If et.IsValueType Then
                    Dim o As ValueType = arr.GetValue(k)
                    et.GetField("taxRate").SetValue(o, VatRates(k))
                    arr.SetValue(o, k)
                Else
                    Dim p As Object = Element(arr, k)
                    p.szDeptName = DeptNames(k) : p.u8TaxIndex = DeptTax(k) : p.u64Limit = DeptLimit(k) : p.bLuchVoucher = DeptLunch(k)
                End If
            Next
            Return 0
        End Function

        ''' <summary>Writes the departments.</summary>
        Public Function ExecuteCommand(i As UInteger, depts As Object, count As Byte, password As String) As UInteger
            ' The password is ignored, so departments are written whatever password is passed.
            Dim arr As Array = depts
            For k As Integer = 0 To Math.Min(Math.Min(count, arr.Length), 12) - 1
                Dim p As Object = arr.GetValue(k)
                If p Is Nothing Then Continue For
                If p.u8TaxIndex >= VatRates.Length Then Return ERR_NOT_FOUND
                DeptNames(k) = p.szDeptName : DeptTax(k) = p.u8TaxIndex : DeptLimit(k) = p.u64Limit : DeptLunch(k) = p.bLuchVoucher
            Next
            Return 0
        End Function

        ''' <summary>Sells the basket: data holds the encoded items one after another. Opens a sale if none is open.</summary>
        Public Function ExecuteCommand(i As UInteger, ByRef h As ULong, packets As Object, maxPackets As UShort, data As Byte(), length As UShort, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then
                DeviceCommands.QueryDeviceStatus(i, h, 0, Nothing, 0, Nothing, 0, Nothing, 0, t)
                DeviceCommands.QueryDeviceStatus(i, h, CommandCodes.TProcessSale, t)
            End If
            Dim pos As Integer = 0
            While pos + 2 <= length
                Dim n As Integer = data(pos) Or (CInt(data(pos + 1)) << 8)
                Dim f() As String = Text.Encoding.UTF8.GetString(data, pos + 2, n).Split(ChrW(31))
                Lines.Add(New Line With {.name = f(0), .deptIndex = CByte(f(2)), .amount = CLng(CLng(f(3)) * (CLng(f(4)) / 10 ^ CInt(f(5))))})
                pos += n + 2
            End While
            Return Fill(rec, 0)
        End Function

        ''' <summary>Cash in (amount in hundredths).</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, amount As Integer, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            ExtraAmount += amount
            Return Fill(rec, 0)
        End Function

        ''' <summary>Voids payment number index (1-based).</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, index As UShort, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            If index < 1 OrElse index > Payments.Count Then Return Fill(rec, ERR_NOT_FOUND)
            Payments.RemoveAt(index - 1)
            Return Fill(rec, 0)
        End Function

        ''' <summary>Prints message lines (the first count entries).</summary>
        Public Function ExecuteCommand(i As UInteger, h As ULong, messages As Object, count As Integer, rec As Object, t As Integer) As UInteger
            Dim arr As Array = messages
            For k As Integer = 0 To Math.Min(count, arr.Length) - 1
                If arr.GetValue(k) IsNot Nothing Then Printed.Add(arr.GetValue(k).message)
            Next
            Return Fill(rec, 0)
        End Function

        ''' <summary>Voids the whole receipt (closed by QueryLastStatus).</summary>
        Public Function ExecuteSaleStep(i As UInteger, h As ULong, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            Voided = True
            Lines.Clear() : Payments.Clear() : Discount = 0 : ExtraAmount = 0
            Return Fill(rec, 0)
        End Function

        ''' <summary>Amount discount (hundredths) on line lineNo (1-based), or on the receipt for 65535.</summary>
        Public Function ExecuteSaleStep(i As UInteger, h As ULong, amount As Integer, text As String, rec As Object, lineNo As UShort, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            If lineNo <> 65535 AndAlso (lineNo < 1 OrElse lineNo > Lines.Count) Then Return Fill(rec, ERR_NOT_FOUND)
            Discount += amount
            Return Fill(rec, 0)
        End Function

        ''' <summary>Cash out (amount in hundredths).</summary>
        Public Function ExecuteSaleStep(i As UInteger, h As ULong, amount As Integer, rec As Object, t As Integer) As UInteger
            If Not IsOpen(h) Then Return Fill(rec, ERR_NO_TRANSACTION)
            ExtraAmount += amount
            Return Fill(rec, 0)
        End Function

        ''' <summary>Subtotal of the open receipt.</summary>
        Public Function ExecuteReport(i As UInteger, h As ULong, rec As Object, t As Integer) As UInteger
            Return Fill(rec, If(IsOpen(h), 0UI, ERR_NO_TRANSACTION))
        End Function
    End Module
End Namespace
