' STAND-IN for the card-terminal device SDK (DeviceCommands), which is not to be had.
' Transactions, ticket types, the closing steps, parameters and the TLV helpers of the in-memory
' device in DeviceLink.vb.
Namespace DateCalculators
    Public Module DeviceCommands
        Private NextHandle As ULong = 1000

        ''' <summary>Lists the interfaces: the one device, interface 1.</summary>
        Public Function QueryDeviceStatus(ByRef interfaces As UInteger(), max As Integer) As UInteger
            interfaces(0) = 1
            Return 1
        End Function

        ''' <summary>Starts a transaction (an unclosed one is dropped) and returns its handle in h.</summary>
        Public Function QueryDeviceStatus(i As UInteger, ByRef h As ULong, flag As Byte, uniqueId As Byte(), uniqueIdLength As Integer, data1 As Byte(), length1 As Integer, data2 As Byte(), length2 As Integer, t As Integer) As UInteger
            NextHandle += 1UL
            Handle = NextHandle
            TicketType = -1 : Voided = False : Discount = 0 : ExtraAmount = 0
            Lines.Clear() : Payments.Clear()
            h = Handle
            Return 0
        End Function

        ''' <summary>Sets the ticket type of the open transaction; this opens receipt number FNo + 1.</summary>
        Public Function QueryDeviceStatus(i As UInteger, h As ULong, ticket As CommandCodes, t As Integer) As UInteger
            If Not IsOpen(h) Then Return ERR_NO_TRANSACTION
            If TicketType = -1 Then FNo += 1UI
            TicketType = ticket
            Return 0
        End Function

        ''' <summary>Reads item what of the device (7: the handle of its open transaction, 0 if none).</summary>
        Public Function QueryDeviceStatus(i As UInteger, h As ULong, ByRef value As ULong, what As ULong, reserved As ULong, t As Integer) As UInteger
            value = Handle
            Return 0
        End Function

        ''' <summary>Reads a 4-byte parameter number (lowest byte first); returns the bytes read.</summary>
        Public Function QueryDeviceStatus(ByRef id As UInteger, buf As Byte(), offset As UShort) As UShort
            id = BitConverter.ToUInt32(buf, offset)
            Return 4
        End Function

        ''' <summary>Reads a 2-byte length (lowest byte first); returns the bytes read.</summary>
        Public Function QueryDeviceStatus(ByRef length As UShort, buf As Byte(), offset As UShort) As UShort
            length = BitConverter.ToUInt16(buf, offset)
            Return 2
        End Function

        ''' <summary>Writes a parameter (number, length, value) at offset; returns the bytes written.</summary>
        Public Function QueryDeviceStatus(buf As Byte(), offset As Integer, id As UInteger, value As Byte(), length As UShort) As Integer
            BitConverter.GetBytes(id).CopyTo(buf, offset)
            BitConverter.GetBytes(length).CopyTo(buf, offset + 4)
            Array.Copy(value, 0, buf, offset + 6, length)
            Return length + 6
        End Function

        ''' <summary>Reads a device parameter (e.g. the receipt limit) into value.</summary>
        Public Function QueryDeviceStatus(i As UInteger, tag As UInteger, ByRef value As Byte(), max As Short, ByRef length As Short) As UInteger
            If Not Params.ContainsKey(tag) Then Return ERR_NOT_FOUND
            length = CShort(Math.Min(Params(tag).Length, max))
            Array.Copy(Params(tag), value, length)
            Return 0
        End Function

        ''' <summary>Writes a device parameter.</summary>
        Public Function QueryDeviceStatus(i As UInteger, tag As UInteger, value As Byte(), length As UShort) As UInteger
            Params(tag) = value.Take(length).ToArray()
            Return 0
        End Function

        ''' <summary>Logs cashier number index (0-based, 0 to 9) in.</summary>
        Public Function QueryDeviceStatus(i As UInteger, index As Integer, password As String) As UInteger
            If index < 0 OrElse index > 9 Then Return ERR_NOT_FOUND
            Return 0
        End Function

        ''' <summary>Closing step 1: the items are final; the receipt must be paid (or voided).</summary>
        Public Function QueryItemTotals(i As UInteger, h As ULong, t As Integer) As UInteger
            If Not IsOpen(h) Then Return ERR_NO_TRANSACTION
            Return If(Voided OrElse Paid() >= Total(), 0UI, ERR_NOT_PAID)
        End Function

        ''' <summary>Closing step 2: the payments are final.</summary>
        Public Function QueryPaymentTotals(i As UInteger, h As ULong, t As Integer) As UInteger
            Return If(IsOpen(h), 0UI, ERR_NO_TRANSACTION)
        End Function

        ''' <summary>Closing step 3: prints the totals.</summary>
        Public Function QueryDiscountTotals(i As UInteger, h As ULong, t As Integer) As UInteger
            Return If(IsOpen(h), 0UI, ERR_NO_TRANSACTION)
        End Function

        ''' <summary>Closing step 4: closes the receipt when it is paid or voided.</summary>
        Public Function QueryLastStatus(i As UInteger, h As ULong, t As Integer) As UInteger
            If Not IsOpen(h) Then Return ERR_NO_TRANSACTION
            If Not Voided AndAlso Paid() < Total() Then Return ERR_NOT_PAID
            Handle = 0
            Return 0
        End Function

        ''' <summary>Logs the cashier out.</summary>
        Public Function QueryPaymentTotals(i As UInteger) As UInteger
            Return 0
        End Function

        ''' <summary>Opens the cash drawer.</summary>
        Public Function QueryDiscountTotals(i As UInteger) As UInteger
            Return 0
        End Function
    End Module
End Namespace
