''' <summary>
''' Holds the application's shared state and helpers for driving a cash register through the
''' `ICashRegister` instance in `CashRegister`. `Main` picks the first form from the command line.
''' `ExecuteCommand` takes a text command and handles it in four steps: it logs the command name,
''' splits the command into fields, calls the matching register method, then normalizes and logs the
''' result. The connect command also writes the `okcbaglanti_*`, `sepetsatis` and `yoneticisifre`
''' fields, so later code reading them depends on a connect having run. The byte, hex, encoding,
''' CRC-16 and checksum helpers are independent and keep no state between calls.
''' </summary>
Module Pos2
    ''' <summary>
    ''' Every command that `ExecuteCommand` dispatches goes through this one shared instance, so
    ''' assigning another `ICashRegister` here redirects all of them.
    ''' </summary>
    Public CashRegister As ICashRegister = New OkcTerminal()
    ''' <summary>
    ''' Only `Nakit` has an explicit value, so the rest count up from it, ending at `Doviz` = 12.
    ''' Inserting a member shifts every later value.
    ''' </summary>
    Public Enum PaymentMethod
        Nakit = 0
        KrediKarti
        MealVoucher
        BankaTransferi
        HediyeCeki
        Kapora
        GiderPusulasi
        Odemesiz
        Puan
        Mobil
        Complimentary
        CariHesap
        Doviz
    End Enum
    ''' <summary>
    ''' All members are strings, so rates and digit counts are stored as text and nothing here
    ''' parses them.
    ''' </summary>
    Public Structure ExchangeRate
        Dim Code As String
        Dim numberOfCentDigit As String
        Dim sembol As String
        Dim isim As String
        Dim Rate As String
    End Structure
    Public Structure Payment
        Dim tip As Object
        Dim tutar As Double
    End Structure
    Public Structure Department
        Dim kdvid As Integer
        Dim kdvorani As Integer
        Dim isim As String
        Dim limit As Double
        Dim IsFood As Boolean
    End Structure
    Public timer As Timers.Timer
    Public turkanlikdoviz As String = "949"
    ''' <summary>
    ''' The connect command overwrites this with `CStr(CBool(...))` of its fourth field, which is
    ''' "True" or "False".
    ''' </summary>
    Public sepetsatis As String = Messages.sp()
    Public indirim As Payment
    Public inposuygualamano As Integer = 1
    Public fisno As Integer = 0
    Public ZNo As Integer = 0
    Public deps() As Department
    Public kurs() As ExchangeRate
    ''' <summary>
    ''' The connect command replaces this with its fifth field.
    ''' </summary>
    Public yoneticisifre As String = Messages.ht()
    ''' <summary>
    ''' The connect command sets these three from its first three fields, before `Connect` is
    ''' called, so they hold the requested values even if the connection fails.
    ''' </summary>
    Public okcbaglanti_tip As String
    Public okcbaglanti_adres As String
    Public okcbaglanti_serino As String
    Sub Main(args As String())
        ' Visual styles must be enabled before any form is created, which is why this comes first.
        Application.EnableVisualStyles()
        Try
            ' With no arguments, args(0) throws and the catch opens DefaultForms.SalesScreen(). If
            ' the first argument matches neither value, no form runs and the process exits.
            If (args(0) = Messages.uh()) Then
                Application.Run(DefaultForms.OperatorConsole())
            ElseIf (args(0) = Messages.jc()) Then
                Application.Run(DefaultForms.Gmp3TestScreen())
            End If
        Catch ex As Exception
            ' This catch also receives any exception that escapes `Application.Run` for the
            ' operator console or the test screen, so a crash in either one opens the sales screen
            ' afterwards.
            Application.Run(DefaultForms.SalesScreen())
        End Try
    End Sub
    Function GetStatus() As Object
        Return Messages.ui()
    End Function
    Sub ShowError(message As String)
        MsgBox(message, MsgBoxStyle.Critical, Messages.hx())
    End Sub

    Sub ShowInfo(message As String)
        MsgBox(message, MsgBoxStyle.Information, Messages.hx())
    End Sub

    Function AskRetry(message As String) As Object
        ' The button flags OR together as 1 Or 2 = 3, which is the value of `YesNoCancel`, so the
        ' dialog shows the buttons for that value. The caller gets the `MsgBoxResult` boxed as
        ' `Object`.
        Return MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, Messages.hx())
    End Function

    ''' <summary>
    ''' Each message goes to both on-screen log lists, to the console with a prefix, and to a file
    ''' opened in append mode.
    ''' </summary>
    Sub LogMessage(message As String)
        DefaultForms.Gmp3TestScreen().ListBox1.Items.Add(message)
        DefaultForms.SalesScreen().LogList.Items.Add(message)
        ' The file name is made from the current time formatted with `Messages.uk()` and the
        ' invariant culture, so every entry logged while that formatted text stays the same goes
        ' into the same file.
        Dim sw As New IO.StreamWriter(Messages.uj() + Now.ToString(Messages.uk(), Globalization.CultureInfo.InvariantCulture) + Messages.ul(), True)
        ' `Mid` takes the first five characters, or the whole message if it is shorter. Only
        ' messages that start with `Messages.um()` end their line, so every other message runs on
        ' into the text of the next entry.
        If (Mid(message, 1, 5) = Messages.um()) Then
            Console.WriteLine(Messages.un() + message)
            sw.WriteLine(message)
        Else
            Console.WriteLine(Messages.un() + message)
            sw.Write(message)
        End If


        sw.Close()

    End Sub

    ''' <summary>
    ''' Same fan-out as `LogMessage`, but uses the `Messages.uo()` file prefix and always ends the
    ''' line.
    ''' </summary>
    Sub LogRecord(message As String)
        DefaultForms.Gmp3TestScreen().ListBox1.Items.Add(message)
        DefaultForms.SalesScreen().LogList.Items.Add(message)
        Dim sw As New IO.StreamWriter(Messages.uo() & Now.ToString(Messages.uk(), Globalization.CultureInfo.InvariantCulture) + Messages.ul(), True)
        sw.WriteLine(message)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Formats the first `count` bytes one by one with `Messages.up()` and joins them. A `count`
    ''' larger than the array throws `IndexOutOfRangeException`. A null array returns the starting
    ''' value unchanged.
    ''' </summary>
    Function ToHexString(bytes() As Byte, count As Integer) As String
        Dim result As String = Messages.sn()
        If (bytes IsNot Nothing) Then
            For i As Integer = 0 To count - 1
                result = result & bytes(i).ToString(Messages.up())
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Copies the first `len` bytes and decodes them with `Encoding.Default`, which depends on the
    ''' platform. A `len` of 0 gives an empty array and an empty string. A `len` past the end makes
    ''' `BlockCopy` throw.
    ''' </summary>
    Function BytesToString(bytes() As Byte, len As Integer) As String
        Dim data(len - 1) As Byte
        Buffer.BlockCopy(bytes, 0, data, 0, len)
        Return Text.Encoding.Default.GetString(data)
    End Function

    ''' <summary>
    ''' Works like `BytesToString`, but starts the copy at `start`, so `start + len` must stay
    ''' within the array.
    ''' </summary>
    Function ToStringSegment(bytes() As Byte, start As Integer, len As Integer) As String
        Dim data(len - 1) As Byte
        Buffer.BlockCopy(bytes, start, data, 0, len)
        Return Text.Encoding.Default.GetString(data)
    End Function

    Function BytesToText(bytes() As Byte) As String
        Return Text.Encoding.Default.GetString(bytes)
    End Function

    ''' <summary>
    ''' Encodes with `Encoding.Default`, then decodes the same bytes as UTF-8. ASCII text comes back
    ''' unchanged; other characters change unless the default encoding is itself UTF-8.
    ''' </summary>
    Function ConvertToUtf8(text As String) As String
        Dim bytes() As Byte = System.Text.Encoding.Default.GetBytes(text)
        Return System.Text.Encoding.UTF8.GetString(bytes)
    End Function

    Function DecodeUtf8(bytes() As Byte, start As Integer, len As Integer) As String
        Return Text.Encoding.UTF8.GetString(bytes, start, len)
    End Function

    ''' <summary>
    ''' Works like `ToHexString`, but covers the whole array.
    ''' </summary>
    Function ToHex(bytes() As Byte) As String
        Dim result As String = Messages.sn()
        If (bytes IsNot Nothing) Then
            For i As Integer = 0 To bytes.Length - 1
                result = result + bytes(i).ToString(Messages.up())
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Computes a bitwise CRC-16 with the reflected polynomial `0xA001`, an initial value of 0 and
    ''' no final XOR. A `start` of 0 selects the last `len` bytes. An empty or null array, or a
    ''' range running past the end, returns 0.
    ''' </summary>
    Function ComputeCrc16(bytes As Byte(), start As UInt16, len As UInt16) As UInt16
        If ((bytes Is Nothing) OrElse (bytes.Length = 0)) Then
            Return 0
        End If

        If (len < 0) Then
            Return 0
        End If

        If start = 0 Then
            ' If `len` is larger than the array, this subtraction is negative and assigning it to
            ' the unsigned `start` throws `OverflowException`.
            start = bytes.Length - len
        End If

        Dim fin As Integer = start + len
        If (fin > bytes.Length) Then
            Return 0
        End If

        Dim crc As UInt16 = 0

        Dim k As Integer
        For i As Integer = start To fin - 1
            ' The byte widens to 16 bits and is XORed into the low byte. The eight shifts below
            ' then consume it one bit at a time, low bit first.
            crc = crc Xor bytes(i)
            For k = 0 To 7
                If ((crc And &H1) > 0) Then
                    ' Worked example for the single byte `0x01`: the value starts at 1 and goes
                    ' `0xA001`, `0xF001`, `0xD801`, `0xCC01`, `0xC601`, `0xC301`, `0xC181` and
                    ' finally `0xC0C1`.
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
        Next

        Return crc
    End Function

    ''' <summary>
    ''' Returns the two's complement of the byte sum of the range, so the data bytes plus the
    ''' checksum add up to 0 mod 256. Because `len` is a `Byte`, at most 255 bytes can be covered.
    ''' </summary>
    Function ComputeChecksum(bytes As Byte(), start As Integer, len As Byte) As Byte
        If ((bytes Is Nothing) OrElse (bytes.Length = 0)) Then
            Return 0
        End If

        If (len < 0) Then
            Return 0
        End If

        ' A start of 0 means "the last len bytes". For example, 10 bytes with len 4 gives start 6.
        If start = 0 Then
            start = bytes.Length - len
        End If

        Dim fin As Integer = start + len
        If (fin > bytes.Length) Then
            Return 0
        End If

        Dim crc As Byte = 0


        For i As Integer = start To fin - 1
            ' The sum is kept modulo 256 at every step, so overflow never reaches the `Byte`
            ' conversion.
            crc = CByte((crc + CInt(bytes(i))) And &HFF)
        Next

        ' Example: the bytes `0x10` and `0x20` sum to `0x30`; `0x30 Xor 0xFF` is `0xCF`, plus 1 is
        ' `0xD0`, and `0x30 + 0xD0 = 0x100`. A zero sum gives `0x100`, which the mask turns into
        ' 0.
        crc = CByte(((crc Xor &HFF) + 1) And &HFF)


        Return crc
    End Function

    ''' <summary>
    ''' A null string, or one equal to `Messages.sn()`, returns `Nothing` rather than an empty
    ''' array, so callers must test for `Nothing`.
    ''' </summary>
    Function ToBytes(text As String) As Byte()
        If (Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, Messages.sn())) Then
            Return System.Text.Encoding.Default.GetBytes(text)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Encodes the text as UTF-8, then converts it to the encoding named by `Messages.uq()`. The
    ''' result holds the same bytes as encoding directly in the target, and characters the target
    ''' lacks get that encoding's replacement fallback.
    ''' </summary>
    Function ToBytesWithCodePage(text As String) As Byte()
        If (Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, Messages.sn())) Then
            Dim targetEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(Messages.uq())
            Dim sourceEncoding As System.Text.Encoding = System.Text.Encoding.UTF8

            Dim utfBytes() As Byte = sourceEncoding.GetBytes(text)
            Return System.Text.Encoding.Convert(sourceEncoding, targetEncoding, utfBytes)
        Else
            Return Nothing
        End If
    End Function

    Function ToText(bytes() As Byte) As String
        Return Text.Encoding.Default.GetString(bytes)
    End Function

    Function HexToBytes(text As String) As Byte()
        If (Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, Messages.sn())) Then
            ' Every occurrence of `Messages.ur()` is removed first. If the length is still odd,
            ' one `Messages.ur()` is appended so the text splits into pairs.
            text = text.Replace(Messages.ur(), Messages.sn())
            If (text.Length Mod 2 <> 0) Then
                text = text + Messages.ur()
            End If
            Dim bytes() As Byte
            ' `/` is floating-point division, converted when used as the bound. For example, 6
            ' characters give a bound of 2, which means 3 bytes.
            ReDim bytes(text.Length / 2 - 1)
            For i As Integer = 0 To bytes.Length - 1
                ' Each two-character pair is parsed as base 16, so any pair that is not hex throws
                ' `FormatException`.
                bytes(i) = Convert.ToByte(text.Substring(i * 2, 2), 16)
            Next
            Return bytes

        Else
            Return Nothing

        End If
    End Function

    Function IsValidIpAddress(text As String) As Boolean
        Dim result As Boolean = False
        If (Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, Messages.sn())) Then
            Dim address As System.Net.IPAddress = Nothing
            ' `TryParse` accepts both IPv4 and IPv6 forms, including shortened IPv4 input such as
            ' "1", which it reads as 0.0.0.1.
            If (System.Net.IPAddress.TryParse(text, address)) Then
                result = True
            Else
                result = False
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' `portText` comes from an `Integer`, so in practice the result depends on the range test. For
    ''' example, 80 gives False, 1024 gives True and 65536 gives False.
    ''' </summary>
    Function IsValidPort(port As Integer) As Boolean
        Dim result As Boolean = True
        Dim portText As String = port.ToString
        Dim res As Integer
        If (Object.Equals(portText, Messages.sn())) Then
            result = False
        ElseIf (Not Integer.TryParse(portText, res)) Then
            result = False
        ElseIf (port < 1024 OrElse port > 65535) Then
            result = False
        Else
            result = True
        End If

        Return result
    End Function

    Function ExecuteCommand(command As String) As String
        Dim logText As String = command
        ' The command name is everything before the first `Messages.ut()`.
        Dim islemadi As String = command.Split(New String() {Messages.ut()}, StringSplitOptions.None)(0)
        ' For these two commands only the name is logged, so their arguments never reach the log.
        ' For the connect command those arguments include the value stored in `yoneticisifre`.
        If (islemadi = Messages.uu() Or islemadi = Messages.wu()) Then
            logText = islemadi
        End If
        LogMessage(Messages.us() + logText)
        ' Lets the form process pending messages, so the log entries just added can be painted
        ' before the register call holds up the thread.
        Application.DoEvents()
        Dim result As String
        ' The fields are the text between the first and second `Messages.ut()`, within the part
        ' before the first `Messages.ou()`, split on `Messages.os()`. A command with no
        ' `Messages.ut()` throws here, even for commands that take no arguments. Any command that
        ' reads a field index past the end throws `IndexOutOfRangeException`; `SetHeaderLines`,
        ' for example, needs ten fields.
        Dim degerler() As String = command.Split(New String() {Messages.ou()}, StringSplitOptions.None)(0).Split(New String() {Messages.ut()}, StringSplitOptions.None)(1).Split(New String() {Messages.os()}, StringSplitOptions.None)
        If (islemadi = Messages.uu()) Then
            okcbaglanti_tip = degerler(0)
            okcbaglanti_adres = degerler(1)
            okcbaglanti_serino = degerler(2)
            ' A fourth field that is neither a Boolean nor a number makes `CBool` throw before
            ' `Connect` is called. By then the three connection fields above have already been
            ' set.
            sepetsatis = CStr(CBool(degerler(3)))
            yoneticisifre = degerler(4)
            result = CashRegister.Connect(degerler(0), degerler(1), degerler(2), degerler(3).ToLower, degerler(4))
        ElseIf (islemadi = Messages.uv()) Then
            result = CashRegister.RemoveDevice(degerler(0))
        ElseIf (islemadi = Messages.uw()) Then
            result = CashRegister.GetVersionInfo()
        ElseIf (islemadi = Messages.ux()) Then
            result = CashRegister.PrintCenteredLine(degerler(0), degerler(1))
        ElseIf (islemadi = Messages.uy()) Then
            result = CashRegister.PrintEJReportByZReceiptNo(degerler(0), degerler(1), degerler(2))
        ElseIf (islemadi = Messages.uz()) Then
            result = CashRegister.GetZNo()
        ElseIf (islemadi = Messages.va()) Then
            result = CashRegister.GetReceiptNo()
        ElseIf (islemadi = Messages.vb()) Then
            result = CashRegister.GetReceiptLimit()
        ElseIf (islemadi = Messages.vc()) Then
            result = CashRegister.GetHeaderLines()
        ElseIf (islemadi = Messages.vd()) Then
            result = CashRegister.BeginSale()
        ElseIf (islemadi = Messages.ve()) Then
            result = CashRegister.UnsupportedWithFourArgs(degerler(0), degerler(1), degerler(2), degerler(3))
        ElseIf (islemadi = Messages.vf()) Then
            result = CashRegister.SaleWithBillInfo(degerler(0), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.vg()) Then
            result = CashRegister.BillInfoReceiptByDispatch(degerler(0), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.vh()) Then
            result = CashRegister.ArchiveInfoReceipt(degerler(0), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.vi()) Then
            ' Fields passed through `Replace` get every `Messages.ot()` turned into
            ' `Messages.os()`, a value a field cannot hold after the split on `Messages.os()`.
            result = CashRegister.AdvanceInfoReceipt(degerler(0), degerler(1), Replace(degerler(2), Messages.ot(), Messages.os()))
        ElseIf (islemadi = Messages.vj()) Then
            result = CashRegister.UnsupportedNoArgsAlt()
        ElseIf (islemadi = Messages.vk()) Then
            result = CashRegister.UnsupportedNoArgs()
        ElseIf (islemadi = Messages.vl()) Then
            result = CashRegister.CollectionInfoReceipt(degerler(0), degerler(1), Replace(degerler(2), Messages.ot(), Messages.os()), degerler(3), degerler(4), degerler(5))
        ElseIf (islemadi = Messages.vm()) Then
            ' Field 1 is ignored and `Messages.sn()` is passed in its place. Fields up to index 8
            ' must still be present.
            result = CashRegister.AddItem(degerler(0), Messages.sn(), Replace(degerler(2), Messages.ot(), Messages.os()), degerler(3), Replace(degerler(4), Messages.ot(), Messages.os()), degerler(5), degerler(6), Replace(degerler(7), Messages.ot(), Messages.os()), degerler(8))
        ElseIf (islemadi = Messages.vn()) Then
            ' As with `AddItem`, field 1 is read past and replaced by `Messages.sn()`.
            result = CashRegister.AddItemByVat(degerler(0), Messages.sn(), Replace(degerler(2), Messages.ot(), Messages.os()), degerler(3), Replace(degerler(4), Messages.ot(), Messages.os()), degerler(5), degerler(6))
        ElseIf (islemadi = Messages.vo()) Then
            result = CashRegister.CancelReceipt()
        ElseIf (islemadi = Messages.vp()) Then
            result = CashRegister.GetSuccessMessageNoArgs()
        ElseIf (islemadi = Messages.vq()) Then
            result = CashRegister.CloseReceipt()
        ElseIf (islemadi = Messages.vr()) Then
            result = CashRegister.FinishBasketSubtotal()
        ElseIf (islemadi = Messages.vs()) Then
            result = CashRegister.UnsupportedWithOneArgB(degerler(0))
        ElseIf (islemadi = Messages.vt()) Then
            result = CashRegister.AddReceiptDiscount(degerler(0), degerler(1))
        ElseIf (islemadi = Messages.vu()) Then
            result = CashRegister.AddReceiptPercentDiscount(degerler(0))
        ElseIf (islemadi = Messages.vv()) Then
            result = CashRegister.AddReceiptSurcharge(Replace(degerler(0), Messages.ot(), Messages.os()), degerler(1))
        ElseIf (islemadi = Messages.vw()) Then
            result = CashRegister.AddReceiptPercentSurcharge(Replace(degerler(0), Messages.ot(), Messages.os()))
        ElseIf (islemadi = Messages.vx()) Then
            result = CashRegister.PayByCash(Replace(degerler(0), Messages.ot(), Messages.os()), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.vy()) Then
            result = CashRegister.PayByCredit(Replace(degerler(0), Messages.ot(), Messages.os()), degerler(1), degerler(2), degerler(3), degerler(4), degerler(5), degerler(6))
        ElseIf (islemadi = Messages.vz()) Then
            result = CashRegister.PayByFoodCard(Replace(degerler(0), Messages.ot(), Messages.os()), degerler(1), degerler(2), degerler(3), degerler(4), degerler(5))
        ElseIf (islemadi = Messages.wa()) Then
            result = CashRegister.PayByPaymentTypeTwelve(Replace(degerler(0), Messages.ot(), Messages.os()), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.wb()) Then
            result = CashRegister.PayByOtherType(Replace(degerler(0), Messages.ot(), Messages.os()), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.wc()) Then
            result = CashRegister.PrintDailyXReport()
        ElseIf (islemadi = Messages.wd()) Then
            result = CashRegister.PrintDailyZReport()
        ElseIf (islemadi = Messages.we()) Then
            result = CashRegister.PrintEJReport()
        ElseIf (islemadi = Messages.wf()) Then
            result = CashRegister.BankBatchClose(degerler(0))
        ElseIf (islemadi = Messages.wg()) Then
            result = CashRegister.PrintEJReportByZRange(degerler(0), degerler(1), degerler(2), degerler(3), degerler(4))
        ElseIf (islemadi = Messages.wh()) Then
            result = CashRegister.PrintEJReportByZNo(degerler(0), degerler(1), degerler(2))
        ElseIf (islemadi = Messages.wi()) Then
            result = CashRegister.PrintPastFiscalReportByZNo(degerler(0), degerler(1))
        ElseIf (islemadi = Messages.wj()) Then
            result = CashRegister.PrintPastFiscalReportByDates(degerler(0), degerler(1))
        ElseIf (islemadi = Messages.wk()) Then
            result = CashRegister.PrintEJReportByDates(degerler(0), degerler(1), degerler(2))
        ElseIf (islemadi = Messages.wl()) Then
            result = CashRegister.GetCurrencyTable()
        ElseIf (islemadi = Messages.wm()) Then
            result = CashRegister.SetCurrencyRates(degerler(0), degerler(1), degerler(2))
        ElseIf (islemadi = Messages.wn()) Then
            result = CashRegister.SetCurrencyTable(degerler(0))
        ElseIf (islemadi = Messages.wo()) Then
            result = CashRegister.SetHeaderLines(degerler(0), degerler(1), degerler(2), degerler(3), degerler(4), degerler(5), degerler(6), degerler(7), degerler(8), degerler(9))
        ElseIf (islemadi = Messages.wp()) Then
            result = CashRegister.GetBankList()
        ElseIf (islemadi = Messages.wq()) Then
            result = CashRegister.GetFoodBankList()
        ElseIf (islemadi = Messages.wr()) Then
            result = CashRegister.GetVatsTable()
        ElseIf (islemadi = Messages.ws()) Then
            result = CashRegister.LoadSectionsTable()
        ElseIf (islemadi = Messages.wt()) Then
            result = CashRegister.SetSectionTable(degerler(0))
        ElseIf (islemadi = Messages.wu()) Then
            result = CashRegister.LoginCashier(degerler(0), degerler(1))
        ElseIf (islemadi = Messages.wv()) Then
            result = CashRegister.GetSuccessMessage()
        Else
            ' An unrecognized name is not sent to the register. The result is `Messages.ww()`
            ' followed by that name, and it is logged and returned like any other result.
            result = Messages.ww() + islemadi
        End If

        ' Two different register replies are merged into the single value `Messages.cw()`, so
        ' callers cannot tell them apart.
        If (result = Messages.wx() Or result = Messages.wy()) Then
            result = Messages.cw()
        End If

        ' The result is always logged, including for the two commands whose arguments were left
        ' out of the log.
        LogMessage(Messages.wz() + result)

        Return result
    End Function


End Module
