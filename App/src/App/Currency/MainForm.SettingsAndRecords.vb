Imports System.Security.Permissions
Imports Newtonsoft.Json
Imports DateCalculators

Namespace App.Currency
Partial Public Class MainForm
    Inherits Form

    Private Sub SellAtVatRate10(sender As Object, e As EventArgs) Handles Button41.Click
        ' The amount goes through FormatNumber with 2 decimals and no digit grouping before the
        ' Replace, so "1234.5" becomes "1234.50" under a culture with a point decimal. Text that
        ' is not numeric throws here,
        ' and nothing is sent or logged.
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.xw() + Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vq() & Mitatec.anlikdoviz & Localization.Messages.vh())
        ' Logging right after the call ties this handler's own reply to the form Name, before
        ' another handler can overwrite the shared sonuc.
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    Private Sub SellAtVatRate20(sender As Object, e As EventArgs) Handles Button42.Click
        ' This differs from SellAtVatRate10 only in the leading xx() command prefix. The amount
        ' formatting and the anlikdoviz suffix are the same.
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.xx() + Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vq() & Mitatec.anlikdoviz & Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    Private Sub SellAtVatRate20Again(sender As Object, e As EventArgs) Handles Button43.Click
        ' This builds the same request as SellAtVatRate20, character for character.
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.xx() + Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vq() & Mitatec.anlikdoviz & Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' Each rate box has every vf() in its text replaced by vg() before the boxes are joined with
    ''' vf(). Text typed into a box therefore cannot add extra vf() joins. The order is USD, EUR,
    ''' GBP, which matches the records ReadExchangeRates reads into these boxes.
    ''' </summary>
    Private Sub WriteExchangeRates(sender As Object, e As EventArgs) Handles Button44.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.xy() + Replace(UsdBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vf() + Replace(EurBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vf() + Replace(GbpBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    Private Sub StartCashIn(sender As Object, e As EventArgs) Handles Button47.Click
        ' PaymentAmountBox is sent as typed, with no FormatNumber or separator replacement.
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.xz() + PaymentAmountBox.Text + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    'komut veri okuma
    Private Sub ReadDeviceSettings(sender As Object, e As EventArgs) Handles ReportButton.Click
        ' LoadSettings runs before any of the device requests in this handler.
        LoadSettings()
        Mitatec.logla(Name + Localization.Messages.ya())
        BindComboBoxes(Localization.Messages.yb(), BankComboBox, BankPaymentComboBox)
        Mitatec.logla(Name + Localization.Messages.yc())
        ' This binding passes Nothing as the second box, where the bank binding above passes two
        ' combo boxes.
        BindComboBoxes(Localization.Messages.yd(), MealCardPaymentComboBox, Nothing)
        ' The receipt limit read here is the value WriteReceiptLimit later sends back.
        ReceiptLimitTextBox.Text = Mitatec.__KodCalistir(Localization.Messages.ye())
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yf())
        Try
            ' Both this request and the parsing below sit inside the Try, so a failure in either
            ' is logged with ex.Message and the handler returns normally.
            Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yg())
            ' If the reply has fewer than ten fields, indexing throws at the first missing one.
            ' Boxes set before that point keep the new text, the rest keep their old text, and the
            ' exception is logged.
            TitleTextBox1.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0)
            ' Each box splits the whole reply by wp() again and takes one index. With fields f0 to
            ' f9, f0 goes to TitleTextBox1 and f9 to ReportTextBox. Fields past index 9 are
            ' ignored.
            TitleTextBox2.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1)
            TitleTextBox3.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2)
            TitleTextBox4.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
            TitleTextBox5.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4)
            TaxOfficeTextBox.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(5)
            TaxNoTextBox.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(6)
            MersisTextBox.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(7)
            RegistryNoTextBox.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(8)
            ReportTextBox.Text = Mitatec.sonuc.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(9)
        Catch ex As Exception
            ' Only the exception message is logged. Boxes already filled are not reset.
            Mitatec.logla(Name + Localization.Messages.vd() + ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The three boxes are joined with vf() in the order TextBox8, InputBox2, TextBox6. Unlike
    ''' WriteExchangeRates, they go in as typed, with no vg() substitution.
    ''' </summary>
    Private Sub PrintEkuReportByReceiptNo(sender As Object, e As EventArgs) Handles ActionButton31.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yh() + TextBox8.Text + Localization.Messages.vf() + InputBox2.Text + Localization.Messages.vf() + TextBox6.Text + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' A fixed request with no input. The reply is only logged and no box is updated.
    ''' </summary>
    Private Sub QueryReceiptNo(sender As Object, e As EventArgs) Handles ActionButton51.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yi())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' Also fixed and log-only, the same shape as QueryReceiptNo but with the yj() request.
    ''' </summary>
    Private Sub QueryZNo(sender As Object, e As EventArgs) Handles ActionButton50.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yj())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    Private Sub PrintEkuReportByReceiptNoAgain(sender As Object, e As EventArgs) Handles ActionButton49.Click
        ' This builds the same request as PrintEkuReportByReceiptNo.
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yh() + TextBox8.Text + Localization.Messages.vf() + InputBox2.Text + Localization.Messages.vf() + TextBox6.Text + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' Same shape as StartCashIn, with the yk() prefix in place of xz(). PaymentAmountBox again
    ''' goes in as typed.
    ''' </summary>
    Private Sub StartCashOut(sender As Object, e As EventArgs) Handles Button52.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yk() + PaymentAmountBox.Text + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' This handler works in the local doviz and never touches Mitatec.sonuc or the log, so sonuc
    ''' keeps the previous handler's reply. A first reply other than jl() is shown in a message box
    ''' and nothing more is sent.
    ''' </summary>
    Private Sub PrintTestReceipt(sender As Object, e As EventArgs) Handles Button53.Click
        Dim doviz As String = Mitatec.__KodCalistir(Localization.Messages.vc())
        If doviz <> Localization.Messages.jl() Then
            MsgBox(doviz)
        Else
            ' One request is sent per x from 1 to 60. The & operator turns x into its decimal
            ' text, so x = 7 sends vs() & "7" & yl(). The first reply not equal to jl() is shown
            ' and Exit Sub skips every later step.
            For x As Integer = 1 To 60
                doviz = Mitatec.__KodCalistir(Localization.Messages.vs() & x & Localization.Messages.yl())
                If doviz <> Localization.Messages.jl() Then
                    MsgBox(doviz)
                    Exit Sub
                End If
            Next
            ' These two closing requests run only when all 60 loop replies equalled jl(). Their
            ' replies are assigned to doviz and never checked or shown.
            doviz = Mitatec.__KodCalistir(Localization.Messages.xc())
            doviz = Mitatec.__KodCalistir(Localization.Messages.ym())
        End If
    End Sub

    ''' <summary>
    ''' The box text is passed unchanged, with no prefix, no vh() suffix and no vf()/vg()
    ''' substitution.
    ''' </summary>
    Private Sub SendRawCommand(sender As Object, e As EventArgs) Handles Button55.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(CodeTextBox.Text)
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' The reply is split by wo() into records, and records 2, 3 and 4 feed USD, EUR and GBP. Each
    ''' of those is split by wp() and its field 3 is taken. Fewer than five records, or fewer than
    ''' four fields in one of them, throws an uncaught exception. Boxes assigned before the throw
    ''' keep their new text.
    ''' </summary>
    Private Sub ReadExchangeRates(sender As Object, e As EventArgs) Handles Button56.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yn())
        Dim kur As String() = Mitatec.sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)
        UsdBox.Text = kur(2).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
        EurBox.Text = kur(3).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
        GbpBox.Text = kur(4).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)


        ' The log runs only after all three boxes were parsed, so a reply that fails parsing is
        ' never logged here.
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' A fixed request whose reply is only logged.
    ''' </summary>
    Private Sub CheckDocumentPayment(sender As Object, e As EventArgs) Handles ActionButton58.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yo())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' A fixed request, reply logged only. It has the same shape as CheckDocumentPayment with the
    ''' yp() request.
    ''' </summary>
    Private Sub OpenCashDrawer(sender As Object, e As EventArgs) Handles ActionButton59.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yp())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the fixed yq() request, unlike SendDeviceMessage, which adds Message1Box text.
    ''' </summary>
    Private Sub SendFixedDeviceMessage(sender As Object, e As EventArgs) Handles Button45.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yq())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' Every vf() in the message text is replaced by vg() before the vh() suffix is added, the same
    ''' treatment the rate boxes get.
    ''' </summary>
    Private Sub SendDeviceMessage(sender As Object, e As EventArgs) Handles Button46.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.yr() + Replace(Message1Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.vd() + Mitatec.sonuc)
    End Sub

    ''' <summary>
    ''' Runs LoadSettings alone, without the device reads that ReadDeviceSettings does after it.
    ''' </summary>
    Private Sub ReloadSettings(sender As Object, e As EventArgs) Handles Button61.Click
        LoadSettings()
    End Sub

    ''' <summary>
    ''' The box goes in as typed. The log records the typed limit after yt(), not the device reply,
    ''' although the reply is still stored in sonuc.
    ''' </summary>
    Private Sub WriteReceiptLimit(sender As Object, e As EventArgs) Handles Button57.Click
        Mitatec.sonuc = Mitatec.__KodCalistir(Localization.Messages.ys() + ReceiptLimitTextBox.Text + Localization.Messages.vh())
        Mitatec.logla(Name + Localization.Messages.yt() + ReceiptLimitTextBox.Text)
    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load assigns a new CashRegisterClient to Mitatec.yazarkasa, replacing
        ' whatever it held.
        Mitatec.yazarkasa = New CashRegisterClient
    End Sub
End Class

''' <summary>
''' All seven string fields start as the xn() text.
''' </summary>
Public Class ProcessInfo
    Public szProcOrderNumber As String = Localization.Messages.xn(), szProcDate As String = Localization.Messages.xn(), szProcTime As String = Localization.Messages.xn()
    Public szExternalDeviceBrand As String = Localization.Messages.xn(), szExternalDeviceModel As String = Localization.Messages.xn(), szExternalDeviceSerialNumber As String = Localization.Messages.xn(), szEcrSerialNumber As String = Localization.Messages.xn()
End Class

''' <summary>
''' ExchangeRecords(5) holds six slots, indices 0 to 5. NumberOfCurrency is kept separately and is
''' not tied to the array length.
''' </summary>
Public Class ExchangeProfile
    Public ProfileName As String = Localization.Messages.xn()
    Public NumberOfCurrency As Byte
    Public ExchangeRecords(5) As ExchangeRecord
    ''' <summary>
    ''' Fills all six slots with new ExchangeRecord objects, so no slot is Nothing after
    ''' construction.
    ''' </summary>
    Sub New()
        Dim i As Integer
        For i = 0 To 5
            ExchangeRecords(i) = New ExchangeRecord
        Next

    End Sub
    ''' <summary>
    ''' Returns True when ProfileName is Nothing, empty or whitespace, or when NumberOfCurrency is
    ''' 0. The records are not examined. A profile named "X" with NumberOfCurrency 0 counts as
    ''' empty.
    ''' </summary>
    Function IsEmpty() As Boolean
        If String.IsNullOrWhiteSpace(ProfileName) OrElse NumberOfCurrency = 0 Then Return True
        Return False
    End Function
End Class

''' <summary>
''' All four code and message fields start as the xn() text.
''' </summary>
Public Class ErrorInfo

    Public ErrorCode As String = Localization.Messages.xn()
    Public ErrorMsg As String = Localization.Messages.xn()
    Public AppErrorCode As String = Localization.Messages.xn()
    Public AppErrorMsg As String = Localization.Messages.xn()
End Class

''' <summary>
''' Both type and amount are unsigned, so neither can hold a negative value.
''' </summary>
Public Class ItemRecord2
    Public type As UShort
    Public amount As UInteger
    Public name As String = Localization.Messages.xn()
End Class

''' <summary>
''' stPayment gets COMBINED_SUBPAYMENT_COUNT slots, and each slot is Nothing until assigned.
''' countOfSubPayment is not checked against that size. szTransCode has no initializer, so it starts
''' as Nothing, unlike the string fields of SubPayment.
''' </summary>
Public Class SalePayment

    ''' <summary>
    ''' Both constants are used as bound minus one, so each array gets exactly that many elements:
    ''' four sub-payments and eight VAT rates.
    ''' </summary>
    Private Const COMBINED_SUBPAYMENT_COUNT = 4
    Private Const MAX_TAXRATE_COUNT = 8
    ''' <summary>
    ''' VatRates has eight slots that start as Nothing. VatCount is a separate count that nothing
    ''' here keeps in step with the array.
    ''' </summary>
    Public Class SubPayment
        Public Class VatRateEntry
            Public VatRate As UShort
            Public PaymentAmount As UInteger
        End Class
        Public PaymentType As Byte
        Public currencyCode As UShort
        Public Amount As UInteger
        Public szAcquirerID As String = Localization.Messages.xn()
        Public szIssuerID As String = Localization.Messages.xn()
        Public szAuthorizationCode As String = Localization.Messages.xn()
        Public InstalmentCount As Byte
        Public szInstalmentDesc As String = Localization.Messages.xn()
        Public szDescription As String = Localization.Messages.xn()
        Public VatCount As Byte
        Public VatRates(MAX_TAXRATE_COUNT - 1) As VatRateEntry
    End Class
    Public Type As Byte
    Public SubType As Byte
    Public countOfSubPayment As Byte
    Public Amount As UInteger
    Public szTransCode As String
    Public stPayment(COMBINED_SUBPAYMENT_COUNT - 1) As SubPayment
End Class

''' <summary>
''' line starts as the xn() text, and lineLen is not derived from it.
''' </summary>
Public Class PrintLine
    Public Flag As UInteger
    Public lineLen As Byte
    Public line As String = Localization.Messages.xn()
End Class

''' <summary>
''' All three fields start at zero. The two amounts are signed Integer, while the percentage is
''' unsigned.
''' </summary>
Public Class VatInfo

    Public VatAmount As Integer = 0
    Public u32Amount As Integer = 0
    Public u16VATPercentage As UShort = 0

End Class

''' <summary>
''' name(24) gives a 25-byte buffer, indices 0 to 24.
''' </summary>
Public Class DepartmentTotal

    Public totalAmount As Long
    Public totalQuantity As Long
    Public name(24) As Byte

End Class

''' <summary>
''' name(12) gives a 13-byte buffer. The amount is held both as totalAmount and as totalAmountInTL.
''' </summary>
Public Class CurrencyTotal

    Public totalAmount As Long
    Public totalAmountInTL As Long
    Public name(12) As Byte

End Class

''' <summary>
''' taxRate is an unsigned 16-bit value, while both totals are 64-bit signed.
''' </summary>
Public Class TaxTotal

    Public totalAmount As Long
    Public totalTax As Long
    Public taxRate As UShort

End Class

''' <summary>
''' name(11) gives a 12-byte buffer.
''' </summary>
Public Class CashierTotal

    Public totalAmount As Long
    Public name(11) As Byte

End Class

''' <summary>
''' other and trKarekod are created with each instance, so a new PaymentTotals never holds Nothing
''' in them.
''' </summary>
Public Class PaymentTotals

    Public cashTotal As Long
    Public creditTotal As Long
    Public otherTotal As Long
    Public other As OtherTotalsRecord = New OtherTotalsRecord
    Public trKarekod As PaymentAmounts = New PaymentAmounts

End Class

''' <summary>
''' The record PaymentTotals.other holds. Nothing in the program reads or writes a field of it.
''' </summary>
Public Class OtherTotalsRecord
End Class

''' <summary>
''' None of the three fields is initialized, so each is Nothing until assigned.
''' </summary>
Public Class SalesEntry

    Public sale As SeatTotalsB
    Public refund As SeatTotalsA
    Public invoiceSale As SeatTotalsC

End Class

''' <summary>
''' ReDim cinema(7) gives eight slots. No SalesEntry is created, so each slot stays Nothing until
''' set.
''' </summary>
Public Class CinemaSales

    Public cinema() As SalesEntry
    Sub New()
        ReDim Me.cinema(7)
    End Sub

End Class

''' <summary>
''' All five fields start at zero.
''' </summary>
Public Class ExemptTotals
    Public Count As Integer
    Public TotalAmount As Long
    Public Cash As Long
    Public Credit As Long
    Public Other As Long
End Class

Public Class CashierEntry
    Public CashierName As String
    Public TotalAmount As Long
End Class

''' <summary>
''' VatRate is kept per department as an Integer.
''' </summary>
Public Class DepartmentEntry
    Public Name As String
    Public TotalAmount As Long
    Public Count As Integer
    Public VatRate As Integer
End Class

''' <summary>
''' TaxlessTotalAmount is stored separately and is not computed from TotalAmount and TotalVat here.
''' </summary>
Public Class VatEntry
    Public VatRate As Integer
    Public TotalAmount As Long
    Public TotalVat As Long
    Public TaxlessTotalAmount As Long
End Class

Public Class CurrencyEntry

    Public CurrencyCode As String
    Public Count As Integer
    Public TotalAmount As Long
    Public TotalAmountInTL As Long

End Class

''' <summary>
''' currency(5) gives six slots that start as Nothing, even after ZReportData's constructor creates
''' the table. CurrencyCount is a separate count.
''' </summary>
Public Class CurrencyTable

    Public CurrencyCount As Integer
    Public currency(5) As CurrencyEntry
End Class

Public Class DocumentTotals2

    Public Count As Integer
    Public TotalAmount As Long
    Public TaxAmount1 As Long
    Public TaxAmount2 As Long
    Public TaxAmount3 As Long
    Public TaxAmount4 As Long
    Public CashPayment As Long
    Public CreditPayment As Long
    Public OtherPayment As Long

End Class

Public Class PaymentCounters

    Public Count As Integer
    Public CashPayment As Long
    Public CreditPayment As Long
    Public OtherPayment As Long

End Class

Public Class ZReportData

    Public StructSize As Integer
    Public Versiyon As Integer
    Public Flag As Integer

    ''' <summary>
    ''' Date is bracketed because it is a keyword. The buffer holds 12 bytes and Time holds 8.
    ''' </summary>
    Public [Date](11) As Byte
    Public Time(7) As Byte

    Public ReceiptSeqNo As Integer
    Public ZSeqNo As Integer
    Public EkuNumber As Integer

    Public IncrementTotalCount As Integer
    Public IncrementTotalAmount As Long
    Public DecrementTotalCount As Integer
    Public DecrementTotalAmount As Long
    Public CorrectionTotalCount As Integer
    Public CorrectionTotalAmount As Long
    Public FiscalReceiptCount As Integer
    Public NonFiscalReceiptCount As Integer
    Public CustomerReceiptCount As Integer
    Public VoidSaleCount As Integer
    Public VoidSaleTotalAmount As Long
    Public TaxFreeRefundAmount As Long
    Public AccommondationTaxAmount As Long
    Public AccommondationTaxRate As Integer

    Public TotalAmount As Long
    Public TotalVAT As Long
    Public CumulativeTotalAmount As Long
    Public CumulativeTotalVat As Long

    Public stInvoiceInfo As PaymentCounters
    Public stE_InvoiceInfo As PaymentCounters
    Public stE_ArchiveInvoiceInfo As PaymentCounters
    Public stFoodTicket As PaymentCounters
    Public stOtopark As PaymentCounters
    Public stMoneyCollection As PaymentCounters
    Public stCurrentAccount As PaymentCounters
    Public stTaxFree As PaymentCounters
    Public stCashAdvance As PaymentCounters
    Public stCashPayment As PaymentCounters
    Public stCustomerAdvance As PaymentCounters
    Public SmmInfo As PaymentCounters
    Public stExpenseTicket As PaymentCounters
    Public stETicket As PaymentCounters
    Public stEWaybill As PaymentCounters

    Public stOkcFisi As DocumentTotals2
    Public stFatura As DocumentTotals2
    Public stSmmBelge As DocumentTotals2
    Public stGiderPusulasiBelge As DocumentTotals2
    Public MmDocumentTotals As DocumentTotals2
    Public stBilet As DocumentTotals2
    Public stIptal As DocumentTotals2

    Public stNakit As CurrencyTable
    Public stKrediKarti As CurrencyTable
    Public stSanalPos As CurrencyTable
    Public stHavaleEft As CurrencyTable
    Public stE_ParaHizliPara As CurrencyTable
    Public stCekSenetAcikHesap As CurrencyTable
    Public stHediyeKarti As CurrencyTable
    Public stUlasimYardimKarti As CurrencyTable
    Public stYemekKarti As CurrencyTable
    Public stMobile As CurrencyTable
    Public stPuan As CurrencyTable
    Public stDiger As CurrencyTable
    Public stTrKarekodFast As CurrencyTable
    Public stTrKarekodKart As CurrencyTable
    Public stTrKarekodMobil As CurrencyTable
    Public stTrKarekodDiger As CurrencyTable

    Public VatTable() As VatEntry
    Public DepartmentTable() As DepartmentEntry
    Public CashierTable() As CashierEntry
    Public Matrahsiz As ExemptTotals

    ''' <summary>
    ''' Creates every PaymentCounters, DocumentTotals2 and CurrencyTable field and Matrahsiz, so
    ''' none of them is Nothing on a new instance. The currency slots inside each CurrencyTable
    ''' still start as Nothing.
    ''' </summary>
    Public Sub New()
        Me.stInvoiceInfo = New PaymentCounters
        Me.stE_InvoiceInfo = New PaymentCounters
        Me.stE_ArchiveInvoiceInfo = New PaymentCounters
        Me.stFoodTicket = New PaymentCounters
        Me.stOtopark = New PaymentCounters
        Me.stMoneyCollection = New PaymentCounters
        Me.stCurrentAccount = New PaymentCounters
        Me.stTaxFree = New PaymentCounters
        Me.stCashAdvance = New PaymentCounters
        Me.stCashPayment = New PaymentCounters
        Me.stCustomerAdvance = New PaymentCounters
        Me.SmmInfo = New PaymentCounters
        Me.stExpenseTicket = New PaymentCounters
        Me.stETicket = New PaymentCounters
        Me.stEWaybill = New PaymentCounters

        Me.stOkcFisi = New DocumentTotals2
        Me.stFatura = New DocumentTotals2
        Me.stSmmBelge = New DocumentTotals2
        Me.stGiderPusulasiBelge = New DocumentTotals2
        Me.MmDocumentTotals = New DocumentTotals2
        Me.stBilet = New DocumentTotals2
        Me.stIptal = New DocumentTotals2

        Me.stNakit = New CurrencyTable
        Me.stKrediKarti = New CurrencyTable
        Me.stSanalPos = New CurrencyTable
        Me.stHavaleEft = New CurrencyTable
        Me.stE_ParaHizliPara = New CurrencyTable
        Me.stCekSenetAcikHesap = New CurrencyTable
        Me.stHediyeKarti = New CurrencyTable
        Me.stUlasimYardimKarti = New CurrencyTable
        Me.stYemekKarti = New CurrencyTable
        Me.stMobile = New CurrencyTable
        Me.stPuan = New CurrencyTable
        Me.stDiger = New CurrencyTable
        Me.stTrKarekodFast = New CurrencyTable
        Me.stTrKarekodKart = New CurrencyTable
        Me.stTrKarekodMobil = New CurrencyTable
        Me.stTrKarekodDiger = New CurrencyTable

        Me.Matrahsiz = New ExemptTotals

        ' The bounds 7, 11 and 3 give 8 VAT, 12 department and 4 cashier slots. All of them stay
        ' Nothing until filled.
        ReDim Me.VatTable(7)
        ReDim Me.DepartmentTable(11)
        ReDim Me.CashierTable(3)

    End Sub

End Class
End Namespace
