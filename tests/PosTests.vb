''' <summary>
''' Pos's jobs as the program joins them: commands built from the Messages table the way
''' Pos2.ExecuteCommand parses them (name, ut, arguments split by os, ou), through OkcTerminal to the
''' GMP3 device stand-in. Each test connects afresh (a new device), so no receipt carries over.
''' </summary>
<Xunit.Collection("Mitatec")>
Public Class PosJobTests
    Inherits SabitKultur

    Public Sub New()
        ' Each test connects again with the basket flag off, so every test starts on a new device.
        Xunit.Assert.Equal("OK", Connect("false"))
    End Sub

    Private Shared Function Cmd(name As String, ParamArray args() As String) As String
        ' With no arguments this gives the name, ut and ou with nothing between them. Arguments
        ' are joined only by os.
        Return name & Pos.Messages.ut() & String.Join(Pos.Messages.os(), args) & Pos.Messages.ou()
    End Function

    Private Shared Function Run(name As String, ParamArray args() As String) As String
        Return Pos.Pos2.ExecuteCommand(Cmd(name, args))
    End Function

    ''' <summary>Connect shows the payment-timeout status in a message box; a timer on this thread closes it.</summary>
    Friend Shared Function Connect(basket As String) As String
        ' Tick runs on this thread's message loop. The modal message box that Connect shows pumps
        ' that loop, so this timer can close it while Run is still blocked.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' OpenForms is copied first because closing a form changes the
                               ' collection while it is being enumerated.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().FullName.Contains("MessageBox") Then f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            Return Run(Pos.Messages.uu(), "seri", "COM1", "SN1", basket, "1234")
        Finally
            ' Disposing the timer stops it, so later tests' message boxes are not closed by it.
            t.Dispose()
        End Try
    End Function

    <Xunit.Fact>
    Public Sub Sale_LineCardAndCashPayment_ClosesTheReceiptAndTheDay()
        Xunit.Assert.Equal(Pos.Messages.cw(), Run(Pos.Messages.vd()))
        ' Quantity 2 at 6.25 gives the subtotal of 12.5 read below.
        Xunit.Assert.Equal("OK", Run(Pos.Messages.vm(), "SU", "", "2", "1", "6.25", "", "0", "0", "0"))
        Xunit.Assert.Equal(12.5, CDbl(Run(Pos.Messages.vr())))
        ' A card payment of 10 leaves 12.5 − 10 = 2.5, and cash 2.5 then closes the receipt with
        ' "0".
        Xunit.Assert.Equal("OK", Run(Pos.Messages.vy(), "10", "0", "0", "0", "", "", ""))
        Xunit.Assert.Equal(2.5, CDbl(Run(Pos.Messages.vr())))
        Xunit.Assert.Equal("0", Run(Pos.Messages.vx(), "2.5", "0", "", "", ""))
        Xunit.Assert.Equal(Pos.Messages.cw(), Run(Pos.Messages.vq()))
        Xunit.Assert.Equal("1", Run(Pos.Messages.va()))
        Xunit.Assert.Equal("OK", Run(Pos.Messages.wc()))
        Xunit.Assert.Equal("OK", Run(Pos.Messages.wd()))
        ' After the day-closing commands the counter reads 2, one more than the receipt number
        ' read above.
        Xunit.Assert.Equal("2", Run(Pos.Messages.uz()))
        Xunit.Assert.Equal("OK", Run(Pos.Messages.wj(), "2024-05-01", "2024-05-01"))
    End Sub

    <Xunit.Fact>
    Public Sub EJReports_ByZNumbersAndByDates_FindTheDaysReceipt()
        Run(Pos.Messages.vd())
        Run(Pos.Messages.vm(), "SU", "", "1", "1", "5", "", "0", "0", "0")
        Xunit.Assert.Equal("0", Run(Pos.Messages.vx(), "5", "0", "", "", ""))
        Xunit.Assert.Equal("OK", Run(Pos.Messages.wh(), "1", "2", "0"))
        ' Today's date is used so that the date range covers the receipt just printed.
        Dim today As String = Now.ToString("yyyy-MM-dd")
        Xunit.Assert.Equal("OK", Run(Pos.Messages.wk(), today, today, "0"))
    End Sub

    <Xunit.Fact>
    Public Sub SaleWithBillInfo_TakesAnElevenDigitPersonalNumber()
        ' The bill-info command takes the eleven-digit personal number, and a sale can follow it.
        Xunit.Assert.Equal("OK", Run(Pos.Messages.vf(), "ALI VELI", "ADRES", "12345678901", "VD", "1"))
        Xunit.Assert.Equal("OK", Run(Pos.Messages.vm(), "SU", "", "1", "1", "5", "", "0", "0", "0"))
    End Sub

    <Xunit.Fact>
    Public Sub CardPayment_WhoseStatusNeverEnds_GivesUpAfterThePaymentTimeout()
        Run(Pos.Messages.vd())
        ' A second begin fails and leaves its status as the receipt ID, which the device does not know.
        Xunit.Assert.Equal("A receipt is already open", Run(Pos.Messages.vd()))
        Dim pay As Task(Of String) = Task.Run(Function() Run(Pos.Messages.vy(), "10", "0", "0", "0", "", "", ""))
        ' The wait allows well beyond the payment timeout, after which the payment gives up and
        ' answers xk.
        Xunit.Assert.True(pay.Wait(TimeSpan.FromSeconds(150)))
        Xunit.Assert.Equal(Pos.Messages.xk(), pay.Result)
    End Sub

    <Xunit.Fact>
    Public Sub Void_DropsTheOpenReceiptSoTheNextOneCanStart()
        Run(Pos.Messages.vd())
        Run(Pos.Messages.vm(), "SU", "", "1", "1", "5", "", "0", "0", "0")
        ' "vo" & "ut" holds "ou" with the stand-in table, so Pos2 cannot parse this one: call its target.
        Xunit.Assert.Equal("OK", Pos.Pos2.CashRegister.CancelReceipt())
        ' After the cancel the subtotal is 0 and a new receipt opens. The receipt number moves on
        ' to 2 because the cancelled one used 1.
        Xunit.Assert.Equal(0.0, CDbl(Run(Pos.Messages.vr())))
        Xunit.Assert.Equal(Pos.Messages.cw(), Run(Pos.Messages.vd()))
        Xunit.Assert.Equal("2", Run(Pos.Messages.va()))
    End Sub

    <Xunit.Fact>
    Public Sub BasketSale_AddsDiscountedItemsAndClearsTheBasketWhenPaid()
        Xunit.Assert.Equal("OK", Connect("true"))
        Run(Pos.Messages.vd())
        ' Quantity 1 at 10 with a discount of 1.5 gives 10 − 1.5 = 8.5.
        Xunit.Assert.Equal("OK", Run(Pos.Messages.vm(), "SU", "", "1", "2", "10", "", "1", "1.5", "0"))
        Xunit.Assert.Equal(8.5, CDbl(Run(Pos.Messages.vr())))
        Xunit.Assert.Equal("0", Run(Pos.Messages.vx(), "8.5", "0", "", "", ""))
        Xunit.Assert.Equal(0.0, CDbl(Run(Pos.Messages.vr())))
    End Sub

    <Xunit.Fact>
    Public Sub SectionTable_WrittenThenRead_GivesVatIndexRateAndName()
        Dim px As String = Pos.Messages.px()
        ' The written row gives VAT index 3 and a rate field of "x".
        Xunit.Assert.Equal("OK", Run(Pos.Messages.wt(), "3|x|GIDA|100~"))
        Dim rows() As String = Run(Pos.Messages.ws()).Split(New String() {Pos.Messages.rc()}, StringSplitOptions.None)
        ' The device has four sections programmed; each row ends with rc.
        Xunit.Assert.Equal(5, rows.Length)
        ' The "x" comes back as 20, which is the rate at index 3 of the VAT list read below (0, 1,
        ' 10, 20).
        Xunit.Assert.Equal(Pos.Messages.sn() & String.Join(px, "3", "20", "GIDA", "100", "False"), rows(0))
        Xunit.Assert.Equal(String.Join(px, "1", "1", "DEPARTMAN 2", "0", "False"), rows(1))
        Xunit.Assert.Equal(String.Join(px, "0", "1", "10", "20", "0", "0", "0", "0"), Run(Pos.Messages.wr()))
        ' This command answers with an empty text.
        Xunit.Assert.Equal("", Run(Pos.Messages.wq()))
    End Sub

    <Xunit.Fact>
    Public Sub HeaderLines_WrittenThenRead_ComeBackFromTheFirstLine()
        ' "wo" & "ut" holds "ou" with the stand-in table, so Pos2 cannot parse this one: call its target.
        Xunit.Assert.Equal("OK", Pos.Pos2.CashRegister.SetHeaderLines("A", "B", "C", "D", "E", "F", "G", "H", "I", "J"))
        ' The ten header lines read back joined by px, starting from the first line.
        Xunit.Assert.Equal(String.Join(Pos.Messages.px(), "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"), Run(Pos.Messages.vc()))
    End Sub

    <Xunit.Fact>
    Public Sub CurrencyList_LoadedIntoTheCombo_SelectsTL()
        Dim f As Pos.SalesForm = Pos.DefaultForms.SalesScreen()
        ' The combo is filled from a command text made only of the name, and TL ends up selected.
        f.LoadCurrencyList(Cmd(Pos.Messages.wl()), f.CurrencyCombo)
        Xunit.Assert.Equal("TL", f.CurrencyCombo.SelectedValue)
    End Sub

    <Xunit.Fact>
    Public Sub CurrencyRates_WrittenThenRead_ShowInTheTable()
        ' Writing the three rates answers "0". The second rate, 35, appears in the fourth row read
        ' back.
        Xunit.Assert.Equal("0", Run(Pos.Messages.wm(), "30", "35", "40"))
        Dim rows() As String = Run(Pos.Messages.wl()).Split(New String() {Pos.Messages.rc()}, StringSplitOptions.None)
        Xunit.Assert.Equal("0", rows(0))
        Xunit.Assert.Equal(String.Join(Pos.Messages.px(), "2", Pos.Messages.yc(), Pos.Messages.yc(), "35", "2"), rows(3))
    End Sub

    <Xunit.Fact>
    Public Sub Commands_UnknownNameIsReported_AndAReceiptNeedsOneOpen()
        ' An unknown name is answered with ww followed by that name.
        Xunit.Assert.Equal(Pos.Messages.ww() & "zz", Run("zz"))
        ' A sale with no receipt open is refused.
        Xunit.Assert.Equal("No receipt is open", Run(Pos.Messages.vm(), "SU", "", "1", "1", "5", "", "0", "0", "0"))
        ' A text without the ut separator throws rather than being answered.
        Xunit.Assert.Throws(Of IndexOutOfRangeException)(Function() Pos.Pos2.ExecuteCommand("47"))
    End Sub

    <Xunit.Fact>
    Public Sub LogMessage_AddsEachLineOnceToEachFormList()
        ' The test relies on DefaultForms returning the same form instances on every call, so the
        ' counts before and after can be compared.
        Dim a As Integer = Pos.DefaultForms.SalesScreen().LogList.Items.Count, g As Integer = Pos.DefaultForms.Gmp3TestScreen().ListBox1.Items.Count
        Pos.Pos2.LogMessage("x")
        Xunit.Assert.Equal(a + 1, Pos.DefaultForms.SalesScreen().LogList.Items.Count)
        Xunit.Assert.Equal(g + 1, Pos.DefaultForms.Gmp3TestScreen().ListBox1.Items.Count)
    End Sub
End Class

''' <summary>
''' These pure helpers need neither the device collection nor a fixed culture.
''' </summary>
Public Class PosHelperTests
    Private Shared ReadOnly Digits() As Byte = Text.Encoding.ASCII.GetBytes("123456789")

    <Xunit.Fact>
    Public Sub Crc16_IsTheArcCrcOfTheRangeFromStart()
        ' BB3D is the standard CRC-16/ARC check value for the ASCII digits 123456789. Taking bytes
        ' 2 to 10 of "xy123456789z" gives the same value.
        Xunit.Assert.Equal(CUShort(&HBB3D), Pos.Pos2.ComputeCrc16(Digits, 0, 9))
        Xunit.Assert.Equal(CUShort(&HBB3D), Pos.Pos2.ComputeCrc16(Text.Encoding.ASCII.GetBytes("xy123456789z"), 2, 9))
        ' A start of 5 with length 9 runs past the nine-byte array, and 0 is returned.
        Xunit.Assert.Equal(CUShort(0), Pos.Pos2.ComputeCrc16(Digits, 5, 9))
    End Sub

    <Xunit.Fact>
    Public Sub Checksum_MakesTheBytesSumToZero_StartZeroMeaningTheLastBytes()
        ' 1 + 2 = 3, and 3 + FD = 100 in hex, whose low byte is 0.
        Xunit.Assert.Equal(CByte(&HFD), Pos.Pos2.ComputeChecksum(New Byte() {1, 2}, 0, 2))
        ' With start 0 the range is the last two bytes, 1 and 2, so the result is again FD.
        Xunit.Assert.Equal(CByte(&HFD), Pos.Pos2.ComputeChecksum(New Byte() {9, 9, 1, 2}, 0, 2))
        ' Start 1 and length 1 take the byte 9, and 9 + F7 = 100 in hex.
        Xunit.Assert.Equal(CByte(&HF7), Pos.Pos2.ComputeChecksum(New Byte() {9, 9, 1, 2}, 1, 1))
        ' A range that runs past the end gives 0.
        Xunit.Assert.Equal(CByte(0), Pos.Pos2.ComputeChecksum(New Byte() {1, 2}, 1, 2))
    End Sub

    <Xunit.Fact>
    Public Sub HexToBytes_ReadsPairs_AndRefusesANonHexPair()
        ' Each pair of hex digits becomes one byte. Nothing maps to Nothing, and a pair with a
        ' non-hex digit throws FormatException.
        Xunit.Assert.Equal(New Byte() {&HA, &HFF, &H10}, Pos.Pos2.HexToBytes("0AFF10"))
        Xunit.Assert.Null(Pos.Pos2.HexToBytes(Nothing))
        Xunit.Assert.Throws(Of FormatException)(Function() Pos.Pos2.HexToBytes("0G"))
    End Sub

    <Xunit.Fact>
    Public Sub DecodeUtf8_TakesLenBytesFromStart()
        ' The start is zero-based, so bytes 1 to 3 of "abcdef" decode as "bcd".
        Xunit.Assert.Equal("bcd", Pos.Pos2.DecodeUtf8(Text.Encoding.UTF8.GetBytes("abcdef"), 1, 3))
    End Sub

    <Xunit.Theory>
    <Xunit.InlineData("127.0.0.1", True)>
    <Xunit.InlineData("300.1.1.1", False)>
    <Xunit.InlineData(Nothing, False)>
    Public Sub IsValidIpAddress_FollowsIPAddressParsing(text As String, expected As Boolean)
        ' An octet above 255 and Nothing both fail.
        Xunit.Assert.Equal(expected, Pos.Pos2.IsValidIpAddress(text))
    End Sub

    <Xunit.Theory>
    <Xunit.InlineData(1023, False)>
    <Xunit.InlineData(65535, True)>
    <Xunit.InlineData(65536, False)>
    Public Sub IsValidPort_Accepts1024To65535(port As Integer, expected As Boolean)
        ' 1023 is below the accepted range, and 65536 is above the largest port number.
        Xunit.Assert.Equal(expected, Pos.Pos2.IsValidPort(port))
    End Sub
End Class
