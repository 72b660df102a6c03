' Drives a fiscal cash register through DeviceLink and DeviceCommands, keeping the open
' transaction in ActiveTransactionHandle (read through TransactionHandle) and each device status
' in Mitatec.sonuc, which _hatakodlari turns into the text reply, with 0 becoming Messages.jl().
' Most sale, cash and waybill calls first run ResetTransactionState so the command goes to a newly
' obtained handle, then pass the device result through HandleDeviceResult. Basket sales take two
' steps: AppendBasketFrame queues little-endian framed values in sepet_datas, and SendBasket has
' AssembleBasketFrames merge them into blocks by parameter number, sends them, and clears the
' queue. The odeme_ wrappers differ only in the single-bit payment type and the extra arguments
' they pass to odeme.
Imports System.Text
Imports System.Globalization
Imports App.Currency
Imports Localization

Namespace DateCalculators
Partial Public Class CashRegisterClient
    Inherits OKC

    ''' <summary>
    ''' Reads four exchange profiles from the device, copies the records of the profile chosen by
    ''' profileIndex into Mitatec.kurs, and returns the status followed by one
    ''' Messages.wo()-terminated row per currency, its fields split by Messages.wp(). A failed read
    ''' returns the code mapped by _hatakodlari.
    ''' </summary>
    Public Overrides Function programlama_doviz(ByVal profileIndex As String) As String
        Dim str As String = Messages.xn()

        Dim profiles(4 - 1) As ExchangeProfile

        Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, profiles)
        If Mitatec.sonuc = 0 Then

            ' ReDim replaces Mitatec.kurs outright, so currencies from an earlier call do not
            ' remain when the new profile has fewer records.
            ReDim Mitatec.kurs(profiles(profileIndex).ExchangeRecords.Length - 1)

            Dim i As Integer = 0

            For i = 0 To profiles(profileIndex).ExchangeRecords.Length - 1
                Mitatec.kurs(i).kod = profiles(profileIndex).ExchangeRecords(i).code
                Mitatec.kurs(i).sembol = Trim(profiles(profileIndex).ExchangeRecords(i).prefix)
                Mitatec.kurs(i).isim = Trim(profiles(profileIndex).ExchangeRecords(i).sign)
                ' The device stores the rate as an integer scaled by its cent digits, e.g. rate
                ' 345678 with 4 cent digits gives 345678 / 10^4 = 34.5678.
                Mitatec.kurs(i).kur = profiles(profileIndex).ExchangeRecords(i).rate / (10 ^ profiles(profileIndex).ExchangeRecords(i).numberOfCentDigit)
                Mitatec.kurs(i).numberOfCentDigit = profiles(profileIndex).ExchangeRecords(i).numberOfCentDigit
            Next

            Try

                ' The reply begins with the numeric status and a separator; the starting value of
                ' str follows them before the rows.
                str = Mitatec.sonuc & Messages.wo() & str
                For i = 0 To Mitatec.kurs.Length - 1
                    str = str & Mitatec.kurs(i).kod & Messages.wp() & Mitatec.kurs(i).sembol & Messages.wp() & Mitatec.kurs(i).isim & Messages.wp() & Mitatec.kurs(i).kur & Messages.wp() & Mitatec.kurs(i).numberOfCentDigit & Messages.wo()
                Next

                Return str
            Catch ex As Exception
                Return ex.Message
            End Try

        Else

            Return _hatakodlari(Mitatec.sonuc)

        End If

    End Function

    ''' <summary>
    ''' interfaceId is not consulted; every interface gets the one handle held in
    ''' ActiveTransactionHandle.
    ''' </summary>
    Public Function ResolveTransactionHandle(ByVal interfaceId As UInteger) As ULong
        Return TransactionHandle
    End Function

    Public Property TransactionHandle As ULong
        Get
            Return ActiveTransactionHandle
        End Get
        Set(value As ULong)
            ActiveTransactionHandle = value
        End Set
    End Property

    ''' <summary>
    ''' Sends the first payment item with a two-minute timeout. As long as the device answers
    ''' Messages.afh(), the transaction is reset and the item is sent again, so a fresh handle is
    ''' used on each retry.
    ''' </summary>
    Public Function RunPaymentLoop(ByVal items() As PaymentItem, ByVal itemCount As Integer, ByVal FaturaNumarasi As String, ByVal CariKodu As String, ByVal Aciklama As String) As String
        Dim rec As New ReceiptData
        Do

            Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, ActiveTransactionHandle, items(0), rec, 120000)

            If Mitatec.sonuc <> Messages.afh() Then Exit Do
            ResetTransactionState()
        Loop

        Dim i As Integer
        For i = 0 To rec.stPayment.Length - 1

        Next
        ' The amount the payment must cover starts as receipt total plus KatkiPayiAmount, e.g.
        ' 1000 + 50 = 1050. On success a nonzero KasaAvansAmount replaces it (say 300), or else a
        ' nonzero invoiceAmount does.
        Dim faturatutarim As UInteger = rec.TotalReceiptAmount + rec.KatkiPayiAmount
        Select Case Mitatec.sonuc
            Case 0
                If rec.KasaAvansAmount <> 0 Then
                    faturatutarim = rec.KasaAvansAmount
                ElseIf rec.invoiceAmount <> 0 Then
                    faturatutarim = rec.invoiceAmount
                End If
                ' The receipt is closed only when the payment reaches the required amount. The
                ' closing steps run in order: item totals, payment totals, the optional text
                ' lines, the fixed message, discount totals, and finally the last status.
                If rec.TotalReceiptPayment >= faturatutarim Then
                    Mitatec.sonuc = DeviceCommands.QueryItemTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000)
                    ' Statuses 0 and 2080 both let the closing steps go on. Any other code skips
                    ' the remaining steps and is returned.
                    If Mitatec.sonuc <> 0 AndAlso Mitatec.sonuc <> 2080 Then GoTo IptalHata
                    Mitatec.sonuc = DeviceCommands.QueryPaymentTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000)
                    If Mitatec.sonuc <> 0 AndAlso Mitatec.sonuc <> 2080 Then GoTo IptalHata
                    ' Each non-empty text is printed as its own message line, in the order invoice
                    ' number, account code, description.
                    If FaturaNumarasi.Length > 0 Then
                        okcmesaj(FaturaNumarasi)
                    End If
                    If CariKodu.Length > 0 Then
                        okcmesaj(CariKodu)
                    End If
                    If Aciklama.Length > 0 Then
                        okcmesaj(Aciklama)
                    End If
                    okcmesaj_persampos()
                    Mitatec.sonuc = DeviceCommands.QueryDiscountTotals(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 100000)
                    If Mitatec.sonuc <> 0 AndAlso Mitatec.sonuc <> 2080 Then GoTo IptalHata
                    ' This status is not checked; it passes straight through to the return below.
                    Mitatec.sonuc = DeviceCommands.QueryLastStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000)

                End If
        End Select
' Reached by the jumps above and also by falling through, so the reply is whatever status was
' stored last.
IptalHata:

        Return _hatakodlari(Mitatec.sonuc)
    End Function

    ''' <summary>
    ''' Builds one frame: a 4-byte parameter number, a 2-byte value length, then the value, with
    ''' both numbers stored lowest byte first. Frames wait in sepet_datas until SendBasket
    ''' sends them.
    ''' </summary>
    Private Function AppendBasketFrame(ByVal PNr As String, ByVal prc() As Byte, ByVal length As Integer) As Object
        Dim frame As Byte()
        ' Six header bytes (4 for the parameter number, 2 for the length) come before the value
        ' bytes.
        ReDim frame(length + 6 - 1)
        '--------------------------------------------------------------------
        'Parameter number 
        Dim parameterNumber(3) As Byte
        Dim startP As Integer = 0

        ' SendBasket passes blocks with this parameter number on to the device.
        ParseHexReversed(16747145.ToString(Messages.abs()), parameterNumber, startP)
        ' ParseHexReversed reads the formatted number as hex character pairs and writes them in
        ' reverse, which gives the lowest-first order.
        Buffer.BlockCopy(parameterNumber, 0, frame, 0, 4)


        '--------------------------------------------------------------------
        'Length
        Dim lenSize(1) As Byte
        Dim startL As Integer = 0
        Dim lenStr = length.ToString(Messages.abs())

        ' ParseHexReversed works on whole character pairs, so Messages.jl() is placed before
        ' odd-length text. When the text is a single pair, only lenSize(0) is filled and
        ' lenSize(1) stays zero.
        If lenStr.Length Mod 2 = 1 Then
            lenStr = Messages.jl() & lenStr
        End If

        ParseHexReversed(lenStr, lenSize, startL)

        Buffer.BlockCopy(lenSize, 0, frame, 4, 2)

        '--------------------------------------------------------------------
        'Value
        Buffer.BlockCopy(prc, 0, frame, 6, length)

        ' The frame waits in sepet_datas; nothing reaches the device until SendBasket runs.
        sepet_datas.Add(frame)
        ' Returns the same success reply that _hatakodlari gives for status 0.
        Return Messages.jl()
    End Function

    ''' <summary>
    ''' Merges the queued frames, then reads each block as a parameter number, a length and a value.
    ''' Blocks with the first pair of numbers stop the walk with 65535. Blocks with the second pair
    ''' are sent on the current handle, and the walk stops at the first nonzero device result. The
    ''' queue is cleared whatever the outcome, and the last result is returned.
    ''' </summary>
    Private Function SendBasket(ByVal name As String) As Object
        Dim paramNr As UInteger = 0
        Dim buf(16 * 1024 - 1) As Byte
        Dim paraLength As UShort = 0
        Dim param(1024 - 1) As CommandPacket
        Dim wasPayment As New ReceiptData
        Dim paramid As UInteger = 0
        Dim param_value(16 * 1024 - 1) As Byte
        Dim paramvalue_length As UShort = 0
        Dim maxpar_value As UShort = 512

        paraLength = AssembleBasketFrames(buf)

        ' Returns Messages.agf() without touching the device when no frames are queued;
        ' sepet_datas is not cleared on this path.
        If paraLength = 0 Then
            Return Messages.agf()
        End If

        Dim offset As UShort = 0

        Dim curID As ULong = 0
        While offset < paraLength AndAlso paramNr = 0
            ' Each of these reader overloads returns the number of bytes it consumed, and that
            ' count moves offset to the next field.
            offset += DeviceCommands.QueryDeviceStatus(paramid, buf, offset)
            offset += DeviceCommands.QueryDeviceStatus(paramvalue_length, buf, offset)
            Buffer.BlockCopy(buf, offset, param_value, 0, paramvalue_length)
            offset += paramvalue_length

            Select Case paramid
                Case 16747136, 16747392
                    paramNr = 65535
                Case 16747145, 16747401
                    curID = ResolveTransactionHandle(CurrentInterface)
                    paramNr = DeviceLink.ExecuteCommand(CurrentInterface, curID, param, maxpar_value, param_value, paramvalue_length, wasPayment, 100000)
                    ' Whatever value curID holds after the send becomes the stored transaction
                    ' handle.
                    TransactionHandle = curID
            End Select
        End While
        sepet_datas.Clear()
        Return paramNr
    End Function

    ''' <summary>
    ''' Opens a new transaction with a handle of 0 and a 24-byte identifier filled with 255. The
    ''' handle the device returns is stored for every later command, and the status is returned
    ''' unmapped.
    ''' </summary>
    Public Function ResetTransactionState() As Object
        Dim uniqueId As Byte() = {255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255}
        Dim handle As ULong = 0

        Mitatec.sonuc = DeviceCommands.QueryDeviceStatus(CurrentInterface, handle, 0, uniqueId, uniqueId.Length, Nothing, 0, Nothing, 0, 10000)
        TransactionHandle = handle
        Return Mitatec.sonuc
    End Function


    ''' <summary>
    ''' A code that matches no branch goes straight to _hatakodlari. An exception is returned as its
    ''' message text instead of a status.
    ''' </summary>
    Public Function HandleDeviceResult(ByVal islem As Object) As Object
        Dim islemSonuc As Object
        Dim durum As Object

        Try
            ' Messages.afi() only resets the transaction; islem stays unchanged, so the reply is
            ' that same text.
            If islem = Messages.afi() Then

                ResetTransactionState()

            ElseIf islem = Messages.afh() Or islem = Messages.agg() Or islem = Messages.agh() Then
                Dim openHandle As ULong = 0
                ' For Messages.afh(), a new handle is requested with 7UL and stored, then a
                ' receipt query runs. islem is then set to Messages.jl(), so the reply is success
                ' whatever those two calls returned.
                If islem = Messages.afh() Then
                    Dim rec As New ReceiptData

                    durum = DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), openHandle, 7UL, 0UL, 10000)
                    TransactionHandle = openHandle
                    islemSonuc = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), rec, 10000)

                    islem = Messages.jl()
                Else
                    islem = Messages.jl()
                End If
            ElseIf islem = Messages.agi() Then

                Dim rec As New ReceiptData
                Dim yeniHandle As ULong = 0
                ' Messages.agi() resets and requests a new handle. If the handle comes back zero,
                ' the query result becomes the reply. Otherwise the transaction is reset once more
                ' with the all-255 identifier, and the text Messages.agi() itself is returned.
                ResetTransactionState()
                durum = DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), yeniHandle, 7UL, 0UL, 10000)
                TransactionHandle = yeniHandle
                If ResolveTransactionHandle(CurrentInterface) = 0 Then
                    islem = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), rec, 10000)
                Else
                    Dim handle As ULong
                    Dim uniqueId As Byte() = {255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255, 255}
                    durum = DeviceCommands.QueryDeviceStatus(CurrentInterface, handle, 0, uniqueId, uniqueId.Length, Nothing, 0, Nothing, 0, 10000)
                    TransactionHandle = handle
                End If

            ElseIf islem = Messages.afj() Then
                ' Reconnects with the connection type, address, serial number, basket mode and
                ' manager password stored in Mitatec; islem is returned unchanged.
                yazarkasabagla(Mitatec.okcbaglanti_tip, Mitatec.okcbaglanti_adres, Mitatec.okcbaglanti_serino, Mitatec.sepetsatis, Mitatec.yoneticisifre)

            End If
        Catch ex As Exception

            Return ex.Message

        End Try


        ' A status of 0 becomes Messages.jl(); any other status or text goes back as it is.
        Return _hatakodlari(CStr(islem))
    End Function


    Public Sub CopyAsciiToBuffer(ByVal str As String, ByRef buf() As Byte, ByVal length As Integer)


        length = str.Length
        ' Copies str.Length bytes of the Encoding.Default form of str to the start of buf, so buf
        ' must be at least that long.
        Array.Copy(Encoding.Default.GetBytes(str), 0, buf, 0, str.Length)


    End Sub

    ''' <summary>
    ''' Returns a new 24-byte array holding a copy of the stored identifier for aFlag, or all zeros
    ''' when aFlag is not in the list. Changing the result leaves the list untouched.
    ''' </summary>
    Private Function GetUniqueIdBytes(ByVal aFlag As UInteger) As Byte()
        Dim uniqueId(23) As Byte

        If TransactionUniqueIdList.ContainsKey(aFlag) Then
            Array.Copy(TransactionUniqueIdList(aFlag), uniqueId, 24)

        End If

        Return uniqueId
    End Function

    ''' <summary>
    ''' Parses the text two characters at a time as hex and writes the bytes in reverse, so "0A0B"
    ''' puts 0B in buf(0) and 0A in buf(1). length receives the byte count. The text needs an even
    ''' length, which is why AppendBasketFrame pads it.
    ''' </summary>
    Public Sub ParseHexReversed(ByVal str As String, ByVal buf() As Byte, ByRef length As Integer)

        Dim bytes(CInt(str.Length / 2 - 1)) As Byte
        For i = 0 To bytes.Length - 1
            Dim s As String
            s = str.Substring(i * 2, 2)
            bytes(bytes.Length - 1 - i) = Convert.ToByte(s, 16)
        Next

        length = bytes.Length
        Array.Copy(bytes, 0, buf, 0, bytes.Length)

    End Sub

    ''' <summary>
    ''' Same parsing as ParseHexReversed, except the bytes keep their text order.
    ''' </summary>
    Public Sub ParseHexToBuffer(ByVal str As String, ByRef buf() As Byte, ByVal length As Integer)

        Dim bytes(CInt(str.Length / 2 - 1)) As Byte
        For i = 0 To bytes.Length - 1
            Dim s As String
            s = str.Substring(i * 2, 2)
            bytes(i) = Convert.ToByte(s, 16)
        Next

        length = bytes.Length
        Array.Copy(bytes, 0, buf, 0, bytes.Length)


    End Sub


    ''' <summary>
    ''' Joins the first length bytes, each formatted with Messages.abs(), into one string.
    ''' </summary>
    Private Function ToHexString(ByVal buf() As Byte, ByVal length As Integer) As String
        Dim str As String = Messages.xn()
        For i = 0 To length - 1
            str = str & buf(i).ToString(Messages.abs())
        Next

        Return str
    End Function

    ''' <summary>
    ''' Returns a separate array, so later writes to either array do not affect the other.
    ''' </summary>
    Private Function CloneBytes(ByVal buf() As Byte) As Byte()
        Dim copy(buf.Length - 1) As Byte
        Array.Copy(buf, copy, buf.Length)
        Return copy
    End Function

    ''' <summary>
    ''' Writes the queued frames into buf as blocks. Consecutive frames with the same parameter
    ''' number are merged into one block whose value is their joined values; e.g. frames A, A, B
    ''' give a block for A holding both values, followed by a block for B. Returns the number of
    ''' bytes written, or 0 when the queue is empty.
    ''' </summary>
    Private Function AssembleBasketFrames(ByVal buf() As Byte) As Integer
        Dim length = sepet_datas.Count
        Dim lastId As UInteger = 0
        Dim offset As Integer = 0
        Dim parambuf(16 * 1024 - 1) As Byte
        Dim lastLength As UShort = 0
        Dim i As Integer = 0

        While i < length


            Dim copy As Byte() = New Byte(1024 - 1) {}
            Dim actLength As Integer = 0
            Dim cLength As UShort = 0

            copy = sepet_datas(i)
            actLength = copy.Length

            Dim sb As String = Messages.xn()
            ' Header bytes 3 down to 0 are formatted and parsed as one hex number, which reverses
            ' the lowest-first order AppendBasketFrame stored.
            For j As Integer = 3 To 0 Step -1
                sb &= copy(j).ToString(Messages.abs())
            Next
            Dim ID As UInteger = UInteger.Parse(sb, NumberStyles.HexNumber)
            sb = Messages.xn()
            For j As Integer = 5 To 4 Step -1
                sb &= copy(j).ToString(Messages.abs())
            Next
            cLength = UShort.Parse(sb, NumberStyles.HexNumber)
            ' The first frame sets the starting parameter number, so no empty block is written
            ' before it.
            If lastId = 0 Then
                lastId = ID


            End If

            If lastId <> ID Then

                ' A change of parameter number writes the block gathered so far and restarts the
                ' gathering at the start of parambuf.
                offset += DeviceCommands.QueryDeviceStatus(buf, offset, lastId, parambuf, lastLength)
                lastLength = 0

                lastId = ID

            End If
            Buffer.BlockCopy(copy, 6, parambuf, lastLength, cLength)


            lastLength += cLength

            i += 1
        End While


        ' The last group never meets a change of number, so it is written here whenever it holds
        ' any bytes.
        If lastLength Then

            offset += DeviceCommands.QueryDeviceStatus(buf, offset, lastId, parambuf, lastLength)
            lastLength = 0
        End If
        Return offset
    End Function

    ''' <summary>
    ''' Same in-order hex parsing as ParseHexToBuffer, but the byte count is passed back through
    ''' length.
    ''' </summary>
    Public Sub ParseHexToArray(ByVal str As String, ByVal buf() As Byte, ByRef length As Integer)
        Dim bytes(CInt(str.Length / 2 - 1)) As Byte
        Dim i As Integer
        For i = 0 To bytes.Length - 1
            Dim s As String
            s = str.Substring(i * 2, 2)
            bytes(i) = Convert.ToByte(s, 16)
        Next
        length = bytes.Length
        Array.Copy(bytes, 0, buf, 0, bytes.Length)
    End Sub

    ''' <summary>
    ''' Zeroes the stored 24-byte identifier for aFlag in place; an unknown flag is ignored.
    ''' </summary>
    Private Sub ClearUniqueIdBytes(ByVal aFlag As UInteger)


        If TransactionUniqueIdList.ContainsKey(aFlag) Then
            Array.Clear(TransactionUniqueIdList(aFlag), 0, 24)

        End If

    End Sub

    Public Overrides Function tip_kasagiris(ByVal part As String) As String

        Dim rec = New ReceiptData
        ResetTransactionState()
        ' The command is chosen on a freshly reset transaction, and the device result is then
        ' mapped through HandleDeviceResult. part must be numeric.
        Mitatec.sonuc = DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TKasaAvans, 10000)
        ' The amount is multiplied by 100 before conversion, so "12.5" becomes 1250.
        Mitatec.sonuc = HandleDeviceResult(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CInt(part * 100), rec, 10000))

        Return Mitatec.sonuc

    End Function

    Public Overrides Function tip_tahsilat(ByVal isim As String, ByVal vdtcno As String, ByVal tutar As String, ByVal seri As String, ByVal sirano As String, ByVal tarih As String) As String
        ' Returns Messages.agp() without calling the device.
        Return Messages.agp()
    End Function
    ''' <summary>
    ''' Follows the same reset, select command, mapped send steps as tip_kasagiris, but with the
    ''' payment command and the sale step.
    ''' </summary>
    Public Overrides Function tip_kasacikis(ByVal part As String) As String


        Dim rec = New ReceiptData
        ResetTransactionState()
        Mitatec.sonuc = DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.TPayment, 10000)

        Mitatec.sonuc = HandleDeviceResult(DeviceLink.ExecuteSaleStep(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CInt(part * 100), rec, 10000))

        Return Mitatec.sonuc

    End Function

    ''' <summary>
    ''' Each of these wrappers calls the eight-argument odeme with its own single-bit
    ''' value as the first argument.
    ''' </summary>
    Public Overrides Function odeme_nakit(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(1UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_kredi(ByVal tutar As String, ByVal taksit As String, ByVal bankaid As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        ' Credit card is the only wrapper that forwards an instalment count and bank id; meal
        ' voucher forwards its company id in the bank id slot.
        Return odeme(CStr(4UL), taksit, bankaid, tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_puan(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(512UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_yemekceki(ByVal tutar As String, ByVal firmaid As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(8UL), CStr(0), firmaid, tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_mobil(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(16UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_giderpusulasi(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(1024UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_ikram(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(64UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_odemesiz(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(128UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_kapora(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(256UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_bankatransferi(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(2048UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_carihesap(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(8192UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_hediyeceki(ByVal tutar As String, ByVal doviz As String, ByVal mesaj1 As String, ByVal mesaj2 As String, ByVal mesaj3 As String) As String
        Return odeme(CStr(32UL), CStr(0), CStr(0), tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_iptal(ByVal id As String) As String
        Dim rec As New ReceiptData
        ' The status is returned as plain number text without _hatakodlari, so success comes back
        ' as the text of 0, not Messages.jl().
        Return CStr(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CUShort(id), rec, 10000))
    End Function

    ''' <summary>
    ''' Builds a waybill with a new GUID as its ETTN and taxNumber as both customer and driver id.
    ''' The transfer time is parsed with format Messages.xl(), seconds are dropped, and it is
    ''' counted in seconds from 1970-01-01, e.g. 1970-01-02 00:00 gives 86400. When parsing fails, a
    ''' message box is shown and the date keeps its default value.
    ''' </summary>
    Public Overrides Function tip_irsaliye(ByVal taxNumber As String, ByVal title As String, ByVal waybillNo As String, ByVal transferDate As String) As String
        Dim rec As New ReceiptData
        Dim waybill As New WaybillRecord

        waybill.IrsaliyeNo = waybillNo
        Dim ettn As Guid
        ettn = Guid.NewGuid()
        waybill.ETTN = ettn.ToString()
        waybill.CustomerTCKN_VKN = taxNumber
        waybill.CustomerName = Messages.agj()
        waybill.CustomerAdress = Messages.agk()
        waybill.DriverTCKN_VKN = taxNumber
        waybill.DriverName = Messages.agl()
        waybill.VehiclePlate = Messages.agm()
        Try
            Dim parsed As DateTime = DateTime.ParseExact(transferDate, Messages.xl(), Nothing)
            Dim transferTime As New DateTime(parsed.Year, parsed.Month, parsed.Day, parsed.Hour, parsed.Minute, 0)
            Dim epoch As New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)
            waybill.TransferDate = CUInt((transferTime - epoch).TotalSeconds)
        Catch ex As Exception
            MessageBox.Show(Messages.agn() & ex.Message, Messages.ago(), MessageBoxButtons.OK)
        End Try
        ResetTransactionState()
        Mitatec.sonuc = HandleDeviceResult(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), waybill, rec, 10000))
        ' A failed waybill send is returned straight away; the follow-up waybill-info command runs
        ' only after success.
        If Mitatec.sonuc <> Messages.jl() Then
            Return Mitatec.sonuc
        Else
            Mitatec.sonuc = HandleDeviceResult(DeviceCommands.QueryDeviceStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CommandCodes.T_E_IrsaliyeBilgi, 10000))
            Return Mitatec.sonuc
        End If
    End Function

    Public Overrides Function tip_kurumfaturatahsilat(ByVal aboneno As String, ByVal faturano As String, ByVal tarih As String, ByVal tutar As String, ByVal firmaunvan As String, ByVal komisyon As String) As String
        Return Messages.agp()
    End Function

    Public Overrides Function yazarkasakapat(ByVal serino As String) As String
        ' Returns the success reply without any call to the device.
        Return Messages.jl()
    End Function

    Public Overrides Function yazarkasabilgial() As String
        ' Returns the stored hashbitistarihi value without asking the device.
        Return hashbitistarihi
    End Function

    ''' <summary>
    ''' Turns a device code (as text) into the reply: 0 is success (Messages.jl()); any other text,
    ''' a code or an already converted reply, is returned as it is, so callers can compare it.
    ''' </summary>
    Public Overrides Function _hatakodlari(ByVal hata As String) As String
        If hata = CStr(0) Then Return Messages.jl()
        Return hata
    End Function

    ''' <summary>
    ''' Sends one message record (length 16, flag 24, text Messages.agq()). Only the first of the
    ''' 1024 records is filled, and a count of 1 is passed. The status is stored and returned
    ''' unmapped.
    ''' </summary>
    Public Overrides Function okcmesaj_persampos() As String
        Dim record(1023) As ResponseMessage
        For index As Integer = 0 To record.Length - 1
            record(index) = New ResponseMessage
        Next
        Dim recPmt As ReceiptData

        record(0).len = 16
        record(0).message = Messages.agq()
        record(0).flag = 24

        recPmt = New ReceiptData
        Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), record, 1, recPmt, 10000)

        Return Mitatec.sonuc
    End Function

    ''' <summary>
    ''' Same single-record send as okcmesaj_persampos, but with length 24 and the caller's text.
    ''' </summary>
    Public Overrides Function okcmesaj(ByVal text As String) As String
        Dim record(1023) As ResponseMessage
        For index As Integer = 0 To record.Length - 1
            record(index) = New ResponseMessage
        Next
        Dim recPmt As ReceiptData

        record(0).len = 24
        record(0).message = text
        record(0).flag = 24
        recPmt = New ReceiptData
        Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), record, 1, recPmt, 10000)

        Return Mitatec.sonuc
    End Function

    Public Overrides Function getzno() As String
        Dim rec = New ReceiptData
        ' The status is stored in Mitatec.sonuc but not checked, so a failed query still returns
        ' whatever ZNo the new record holds.
        Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), rec, 10000)
        Mitatec.zno = rec.ZNo

        Return Mitatec.zno
    End Function

    Public Overrides Function getfisno() As String
        Dim rec = New ReceiptData
        ' As in getzno, FNo is read whether or not the query succeeded.
        Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), rec, 10000)
        Mitatec.fisno = rec.FNo
        Return Mitatec.fisno
    End Function

    Public Overrides Function fiskopyasi(ByVal zno As String, ByVal fisno As String, ByVal ekuno As String) As String

        ' Asks for a range that starts and ends at the same receipt and the same Z number, so
        ' exactly one receipt is copied. Both date bounds come from Messages.afw().
        Return SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_FISTEN_FISE, CInt(fisno), CInt(fisno), CInt(zno), CInt(zno), CDate(Messages.afw()), CDate(Messages.afw()), CInt(ekuno))
    End Function

    Public Overrides Function kasiyerlogin(ByVal index As String, ByVal sifre As String) As String

        ' Cashier numbers are 1-based for callers and 0-based for the device, so "1" is sent as 0.
        Mitatec.sonuc = DeviceCommands.QueryDeviceStatus(CurrentInterface, CInt(index) - 1, sifre)
        Return Mitatec.sonuc

    End Function

    Public Overrides Function kasiyerlogout() As String

        Return DeviceCommands.QueryPaymentTotals(CurrentInterface)

    End Function


End Class
End Namespace
