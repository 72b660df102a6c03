' Adapts the ICashRegister contract to a fiscal device driven through a GMP3Protocol controller.
' It turns the caller's string arguments into typed device calls and turns device status codes
' into text through strerror. Connect must run first, because it creates the controller that the
' other device calls use; before that the field is Nothing. Sale methods open a receipt with
' beginSaleReceipt and keep its number in receiptID, which item, adjustment, subtotal, payment and
' cancel calls then reuse. The shared Pos2.sepetsatis flag chooses between printing items directly
' and building a discount basket, and some methods also fill the shared Pos2 arrays kurs and deps.
Imports System.Threading
Imports Arcelik.Okc.External


Public Class OkcTerminal
    Inherits ICashRegister

    ''' <summary>
    ''' Created in Connect and used by every method that talks to the device.
    ''' </summary>
    Dim controller As GMP3Protocol
#Region "Definition"
    ''' <summary>
    ''' Overwritten by each method that calls beginSaleReceipt; a negative value there is an error
    ''' status, not a receipt number. Item, subtotal, adjustment, payment and basket calls pass it
    ''' on unchanged, so they act on the receipt begun most recently.
    ''' </summary>
    Dim receiptID As Integer
    ''' <summary>
    ''' Seconds given to waitForDevicePaired in Connect.
    ''' </summary>
    Const MAX_CONNECTION_DURATION As Integer = 90
    ''' <summary>
    ''' Passed to setPaymentTimeout in Connect; MakePayment polls a card payment's status no longer.
    ''' </summary>
    Const PAYMENT_TIMEOUT As Integer = 120
    ''' <summary>
    ''' Filled by GetVatsTable; LoadSectionsTable reads the VAT table into its own local instead.
    ''' </summary>
    Dim kdvs As VatsTable

#End Region

    ''' <summary>
    ''' Status text shared by Connect, GetCurrencyTable, GetBankList, SetSectionTable,
    ''' GetHeaderLines, SetCurrencyRates and SetHeaderLines; each of them overwrites the value left
    ''' by earlier calls.
    ''' </summary>
    Dim cevap As String = Messages.sn()
    ''' <summary>
    ''' Sets nothing up; the object has no controller until Connect runs.
    ''' </summary>
    Public Sub New()
    End Sub
#Region "ICashRegister"

    ''' <summary>
    ''' The steps run in a fixed order: build the controller for the device number, register the
    ''' device and the serial port with GMP3Protocol's shared service, start the service, then wait
    ''' up to MAX_CONNECTION_DURATION seconds for pairing. The pairing status text is what Connect
    ''' returns. EKU_Tuketim_Frmtrii_Sistem_No, Running_True_Offline_False and Log_File_Path are not
    ''' used.
    ''' </summary>
    Public Overrides Function Connect(EKU_Tuketim_Frmtrii_Sistem_No As String, E_COM_Port As String, Gonderici_Eku_No As String, Running_True_Offline_False As String, Log_File_Path As String) As String
        controller = New GMP3Protocol(Gonderici_Eku_No)
        GMP3Protocol.addDevice(Gonderici_Eku_No)
        GMP3Protocol.addSerialPort(E_COM_Port)
        GMP3Protocol.startService()
        cevap = controller.strerror(controller.waitForDevicePaired(MAX_CONNECTION_DURATION))

        ' The payment-timeout status is only shown, never returned, and because MsgBox is modal
        ' Connect does not return until the box is dismissed.
        MsgBox(controller.setPaymentTimeout(PAYMENT_TIMEOUT))
        Return cevap
    End Function
    ''' <summary>
    ''' Centres text on a 24-character line by padding it on the left. Mid caps the measured length
    ''' at 24, so the pad is never negative, but the full, untruncated text is what gets printed.
    ''' Kapatacag_Gun_Tarihi is not used.
    ''' </summary>
    Public Overrides Function PrintCenteredLine(EKU_Tuketim_Frmtrii_Sistem_No As String, Kapatacag_Gun_Tarihi As String) As String
        ' The division gives a Double, which is rounded to even when stored as an Integer: 10
        ' characters give (24 - 10) / 2 = 7 spaces, 9 characters give 7.5, stored as 8, and 11
        ' characters give 6.5, stored as 6.
        Dim charbegin As Integer = (24 - Mid(EKU_Tuketim_Frmtrii_Sistem_No, 1, 24).Length) / 2
        Dim code As Integer = controller.printInfoLines(InfoLineLocation.INFOLINE_CENTER, InfoLineStyle.INFOLINE_NORMAL, Space(charbegin) + EKU_Tuketim_Frmtrii_Sistem_No)
        Return code
    End Function


    ''' <summary>
    ''' Reads the device currency table into the shared Pos2.kurs array and returns it as text. The
    ''' text is the last read status, then rc(), then one row per currency whose fields are
    ''' separated by px() and which ends with rc(). Both the symbol and the name are taken from
    ''' descr, and the cent digits are fixed at 2.
    ''' </summary>
    Public Overrides Function GetCurrencyTable() As String
        Dim res As String
        Dim currs As String = Messages.sn()
        ' Declares 12 entries, indices 0 to 11, and currency IDs 0 to 11 are read into them by
        ' position.
        Dim t(11) As CurrencyTable
        ' ReDim without Preserve drops whatever Pos2.kurs held before.
        ReDim Pos2.kurs(11)
        Dim i As Integer = 0

        For i = 0 To t.Length - 1
            ' Each read overwrites cevap, so only the status of the read for ID 11 reaches the
            ' returned text.
            cevap = controller.getCurrencyTable(CType(i, CurrencyID), t(i))
        Next

        For i = 0 To t.Length - 1
            Pos2.kurs(i).Code = CType(t(i).currencyId, String)
            Pos2.kurs(i).sembol = t(i).descr
            Pos2.kurs(i).isim = t(i).descr
            Pos2.kurs(i).Rate = t(i).rate
            Pos2.kurs(i).numberOfCentDigit = 2
        Next
        ' If building the text throws, the exception's message is returned in place of the list.
        ' Pos2.kurs has already been filled at that point.
        Try
            currs = cevap + Messages.rc() + currs
            For i = 0 To Pos2.kurs.Length - 1
                currs = currs + Pos2.kurs(i).Code + Messages.px() + Pos2.kurs(i).sembol + Messages.px() + Pos2.kurs(i).isim + Messages.px() + Pos2.kurs(i).Rate + Messages.px() + Pos2.kurs(i).numberOfCentDigit + Messages.rc()
            Next
            ' Removes every occurrence of xd() from the text, using a case-sensitive comparison.
            res = Replace(currs, Messages.xd(), Messages.sn(), , , CompareMethod.Binary)
        Catch ex As Exception
            res = ex.Message
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Prints xe() left-aligned in double width and height. MakePayment calls this before every
    ''' payment. The numeric status is returned as text, not through strerror.
    ''' </summary>
    Public Overrides Function PrintInfoLine() As String
        Return controller.printInfoLines(InfoLineLocation.INFOLINE_LEFT, InfoLineStyle.INFOLINE_DOUBLE_WIDTH_HEIGHT, Messages.xe())
    End Function
    ''' <summary>
    ''' Reads the Z number for the current receiptID. The call's status is ignored, so the value
    ''' left in zno is returned whatever happened.
    ''' </summary>
    Public Overrides Function GetZNo() As String
        Dim zno As Integer
        controller.getZNo(receiptID, zno)
        Return zno
    End Function
    ''' <summary>
    ''' Same pattern as GetZNo, for the receipt number.
    ''' </summary>
    Public Overrides Function GetReceiptNo() As String
        Dim fisno As Integer
        controller.getReceiptNo(receiptID, fisno)
        Return fisno
    End Function
    ''' <summary>
    ''' The strerror text is computed and then dropped; only the version left in sonuc is returned.
    ''' </summary>
    Public Function GetNetLibVersion()
        Dim sonuc As String = Messages.sn()
        controller.strerror(controller.getNETLibVersion(sonuc))
        Return sonuc
    End Function
    ''' <summary>
    ''' Same pattern as GetNetLibVersion, for the device software version.
    ''' </summary>
    Public Function GetOkcSoftwareVersion()
        Dim version As String = Messages.sn()
        controller.strerror(controller.getOkcSoftwareVersion(version))
        Return version
    End Function
    ''' <summary>
    ''' The application's own product version, taken from the Windows Forms Application object.
    ''' </summary>
    Public Function GetAppVersion()
        Return Application.ProductVersion
    End Function
    ''' <summary>
    ''' Reads the VAT-type subtotal of the current receipt and returns it whatever the call's status
    ''' is.
    ''' </summary>
    Public Function GetReceiptSubtotal()
        Dim faturaTemelTutar As Double
        controller.receiptSubtotal(receiptID, faturaTemelTutar, SubtotalType.SUBTOTAL_VAT)
        Return faturaTemelTutar
    End Function
    ''' <summary>
    ''' Kullanici_Kodu must convert to an Integer, or CInt throws before the device is called.
    ''' </summary>
    Public Overrides Function LoginCashier(Kullanici_Kodu As String, Yoneticisifre As String) As String
        Return controller.strerror(controller.loginCashier(CInt(Kullanici_Kodu), Yoneticisifre))
    End Function

    ''' <summary>
    ''' Logs in as admin with Pos2.yoneticisifre, as PrintDailyZReport does; a failed login is
    ''' returned and the password is not changed.
    ''' </summary>
    Public Function SetCashier(kasiyer As Object, yenisifre As Object) As Object
        ' A status of 0 counts as success here; any other admin-login status is returned as text
        ' right away.
        Dim adminStatus As ARStatus = controller.loginAdmin(CInt(Pos2.yoneticisifre))
        If adminStatus <> CType(0, ARStatus) Then Return controller.strerror(adminStatus)
        Return controller.strerror(controller.setCashier(CType(CInt(kasiyer), CashierID), Messages.xf(), CStr(yenisifre), CashierStatus.CASHIER_PASSWORD_CHANGE))
    End Function
    ''' <summary>
    ''' Opens a receipt and keeps its number for the calls that follow. A negative result is the
    ''' error status itself, so it is cast to ARStatus and returned as text; success returns cw().
    ''' </summary>
    Public Overrides Function BeginSale() As String
        receiptID = controller.beginSaleReceipt()
        If (receiptID < 0) Then
            Return controller.strerror(CType(receiptID, ARStatus))
        End If
        Return Messages.cw()
    End Function
    ''' <summary>
    ''' The tax number is passed on as text, as collectionInfoReceipt takes it, so an 11-digit
    ''' personal number fits. Only the basket-creation status is returned; the billInfoReceipt
    ''' status is discarded.
    ''' </summary>
    Public Overrides Function SaleWithBillInfo(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String, F_Tipi As String) As String
        receiptID = controller.beginSaleReceipt()
        If (receiptID < 0) Then
            Return controller.strerror(CType(receiptID, ARStatus))
        End If
        controller.strerror(controller.billInfoReceipt(MusteriAd_Soyad_UnvaniBilgi, MusteriAdres, MusteriVergiNo_TC_VergiNo))
        Return controller.strerror(controller.createBasketWithDiscount(receiptID))
    End Function

    ''' <summary>
    ''' Only the customer name reaches e_BillInfoReceipt, with dispatch set to SendBoth; address,
    ''' tax number, tax office and type are not used. The e-bill status is dropped and the
    ''' basket-creation status is returned.
    ''' </summary>
    Public Overrides Function BillInfoReceiptByDispatch(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String, F_Tipi As String) As String

        receiptID = controller.beginSaleReceipt()
        If (receiptID < 0) Then
            Return controller.strerror(CType(receiptID, ARStatus))
        End If
        controller.strerror(controller.e_BillInfoReceipt(MusteriAd_Soyad_UnvaniBilgi, dispatchSelection.SendBoth))
        Return controller.strerror(controller.createBasketWithDiscount(receiptID))
    End Function
    ''' <summary>
    ''' Same steps as BillInfoReceiptByDispatch, but with e_ArchiveInfoReceipt; only the name is
    ''' sent.
    ''' </summary>
    Public Overrides Function ArchiveInfoReceipt(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String, F_Tipi As String) As String
        receiptID = controller.beginSaleReceipt()
        If (receiptID < 0) Then
            Return controller.strerror(CType(receiptID, ARStatus))
        End If
        controller.strerror(controller.e_ArchiveInfoReceipt(MusteriAd_Soyad_UnvaniBilgi, dispatchSelection.SendBoth))
        Return controller.strerror(controller.createBasketWithDiscount(receiptID))
    End Function

    ''' <summary>
    ''' The date goes to advanceInfoReceipt before the receipt number, in the opposite order from
    ''' this method's parameters. CDbl parses the amount with the current culture and throws if the
    ''' text is not a number.
    ''' </summary>
    Public Overrides Function AdvanceInfoReceipt(FaturaFisiNo As String, FaturaFisiTarihi As String, OdemeTutari As String) As String
        receiptID = controller.beginSaleReceipt()
        If (receiptID < 0) Then
            Return controller.strerror(CType(receiptID, ARStatus))
        End If
        Return controller.strerror(controller.advanceInfoReceipt(FaturaFisiTarihi, FaturaFisiNo, CDbl(OdemeTutari)))
    End Function


    Public Overrides Function CollectionInfoReceipt(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, Fatura_Giris_Tarihi As String, Tahsilat_Tutari As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String) As String
        ' The date is parsed before the receipt is begun, so a date that does not parse throws and
        ' no receipt is opened.
        Dim bill_date As DateTime = CDate(Fatura_Giris_Tarihi)
        receiptID = controller.beginSaleReceipt()
        If (receiptID < 0) Then
            Return controller.strerror(CType(receiptID, ARStatus))
        End If
        ' Only the day, month and year reach BillDate; any time part is dropped.
        ' MusteriVergiDairesi is not used.
        Return controller.strerror(controller.collectionInfoReceipt(MusteriAd_Soyad_UnvaniBilgi, MusteriAdres, CDbl(Tahsilat_Tutari), MusteriVergiNo_TC_VergiNo, New BillDate(bill_date.Date.Day, bill_date.Date.Month, bill_date.Date.Year)))
    End Function

    ''' <summary>
    ''' In basket mode the basket items are printed without discount first, so the payment subtotal
    ''' read afterwards covers them. A subtotal of 0 closes the LCD info screen. The Double is
    ''' returned as text through implicit conversion, and the read status is ignored.
    ''' </summary>
    Public Overrides Function FinishBasketSubtotal() As String
        If CBool(Pos2.sepetsatis) Then
            controller.strerror(controller.printProductItemsWithDiscount(receiptID, DiscountType.NO_DISCOUNT, 0.0))
        End If


        Dim get_subtotal As Double
        controller.strerror(controller.receiptSubtotal(receiptID, get_subtotal, SubtotalType.SUBTOTAL_PAYMENT))

        If (get_subtotal = 0.0) Then
            controller.strerror(controller.closeLcdInfoScreen())
        End If
        Return get_subtotal

    End Function
    ''' <summary>
    ''' Direct mode voids the printed receipt, and basket mode clears the basket of the current
    ''' receipt. The LCD screen is closed in both cases, with that status ignored; the returned text
    ''' comes from the void or the clear.
    ''' </summary>
    Public Overrides Function CancelReceipt() As String
        Dim str
        If Not CBool(Pos2.sepetsatis) Then
            str = controller.strerror(controller.printReceiptVoid())
        Else
            str = controller.strerror(controller.clearBasketWithDiscount(receiptID))
        End If

        controller.strerror(controller.closeLcdInfoScreen())

        Return str

    End Function

    ''' <summary>
    ''' Direct mode builds an Item in section Depno with no discount and prints it at once. Basket
    ''' mode builds an ItemWithDiscount and adds it to the basket. ProductID, Barcode and
    ''' BucketNumber are not used.
    ''' </summary>
    Public Overrides Function AddItem(ProductName As String, ProductID As String, ProductQuantity As String, Depno As String, ProductPrice As String, Barcode As String, IsSaleDiscount As String, Indi As String, BucketNumber As String) As String
        Dim str As String = Messages.sn()
        If Not CBool(Pos2.sepetsatis) Then
            Dim saleItem As Item
            saleItem = New Item(ProductName, 0, CDbl(ProductPrice), CInt(Depno), 0.0, CDbl(ProductQuantity), Messages.sn(), 0)
            str = controller.strerror(controller.printProductItem(saleItem))
        Else
            Dim item_with_discount As ItemWithDiscount
            ' Val turns non-numeric IsSaleDiscount text into 0, whereas CDbl on Indi, price or
            ' quantity throws on text that is not a number.
            item_with_discount = New ItemWithDiscount(ProductName, 0, CDbl(ProductPrice), CInt(Depno), CType(Val(IsSaleDiscount), DiscountType), CDbl(Indi), 0.0, CDbl(ProductQuantity), Messages.sn(), 0)
            str = controller.strerror(controller.addItem2BasketWithDiscount(receiptID, item_with_discount))
            ' The print status is ignored; only the add-to-basket status is returned.
            controller.printProductItems(receiptID)

        End If
        Return str
    End Function

    ''' <summary>
    ''' Prints the items of the current receipt: with no discount in basket mode, and plainly
    ''' otherwise.
    ''' </summary>
    Public Overrides Function PrintOpenBasket() As String
        If CBool(Pos2.sepetsatis) Then
            Return controller.strerror(controller.printProductItemsWithDiscount(receiptID, DiscountType.NO_DISCOUNT, 0.0))
        Else
            Return controller.strerror(controller.printProductItems(receiptID))
        End If
    End Function

    ''' <summary>
    ''' Both modes build the same Item, with the default section and an explicit VAT rate. Direct
    ''' mode prints it, and basket mode adds it to the basket. IsVoid, ProductID and Barcode are not
    ''' used.
    ''' </summary>
    Public Overrides Function AddItemByVat(ProductName As String, ProductID As String, ProductQuantity As String, VatRate As String, ProductPrice As String, Barcode As String, IsVoid As String) As String
        If Not CBool(Pos2.sepetsatis) Then
            Dim item1 As Item
            item1 = New Item(ProductName, 0, CDbl(ProductPrice), SectionID.DEFAULT, CDbl(VatRate), CDbl(ProductQuantity), Messages.sn(), 0)
            Return controller.strerror(controller.printProductItemByVat(item1, receiptID))
        Else
            Dim item2 As Item
            item2 = New Item(ProductName, 0, CDbl(ProductPrice), SectionID.DEFAULT, CDbl(VatRate), CDbl(ProductQuantity), Messages.sn(), 0)
            Return controller.strerror(controller.addItem2BasketByVat(receiptID, item2))
        End If
    End Function

    ''' <summary>
    ''' The four receipt-adjustment methods differ only in mode and type. For example,
    ''' AddReceiptPercentDiscount("10") sends ADJUSTMENT_DECREMENT, ADJUSTMENT_PERCENT and 10.0 for
    ''' the current receipt. Tutar_Update is not used.
    ''' </summary>
    Public Overrides Function AddReceiptDiscount(Isk_Fis_Tutari As String, Tutar_Update As String) As String
        Return controller.strerror(controller.receiptAdjustment(Messages.xg(), AdjustmentMode.ADJUSTMENT_DECREMENT, AdjustmentType.ADJUSTMENT_AMOUNT, CDbl(Isk_Fis_Tutari), receiptID))
    End Function

    Public Overrides Function AddReceiptSurcharge(Dar_Fis_Tutari As String, Tutar_Update As String) As String
        Return controller.strerror(controller.receiptAdjustment(Messages.xg(), AdjustmentMode.ADJUSTMENT_INCREMENT, AdjustmentType.ADJUSTMENT_AMOUNT, CDbl(Dar_Fis_Tutari), receiptID))
    End Function

    Public Overrides Function AddReceiptPercentSurcharge(Dar_Fis_Yuzde As String) As String
        Return controller.strerror(controller.receiptAdjustment(Messages.xg(), AdjustmentMode.ADJUSTMENT_INCREMENT, AdjustmentType.ADJUSTMENT_PERCENT, CDbl(Dar_Fis_Yuzde), receiptID))
    End Function

    Public Overrides Function AddReceiptPercentDiscount(Isk_Fis_Yuzde As String) As String
        Return controller.strerror(controller.receiptAdjustment(Messages.xg(), AdjustmentMode.ADJUSTMENT_DECREMENT, AdjustmentType.ADJUSTMENT_PERCENT, CDbl(Isk_Fis_Yuzde), receiptID))
    End Function

    ''' <summary>
    ''' Prints the X report without logging in first.
    ''' </summary>
    Public Overrides Function PrintDailyXReport() As String
        Return controller.strerror(controller.printDailyXReport)
    End Function

    Public Overrides Function PrintDailyZReport() As String
        ' The admin-login status is dropped, so a failed login shows only through the Z report's
        ' own status.
        controller.strerror(controller.loginAdmin(CInt(Pos2.yoneticisifre)))
        Return controller.strerror(controller.printDailyZReport)
    End Function

    ''' <summary>
    ''' Each field is read after .Date, so the start is 00:00 of its day; the end is 23:59 of its
    ''' day, so that day's records are in the report. Dates are parsed with the current culture.
    ''' </summary>
    Public Overrides Function PrintEJReportByDates(Baslangic_Tarihi As String, Bitis_Tarihi As String, Rapor_Tipi As String) As String
        Dim ejDateStart As EJReportDate, ejDateEnd As EJReportDate
        Dim report_mode As EJReportMode
        Dim dt As DateTime

        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim minutes = dt.Minute
        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim hour = dt.Hour
        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim day = dt.Day
        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim month = dt.Month
        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim year = dt.Year
        ejDateStart = New EJReportDate(minutes, hour, day, month, year)
        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        ' Worked example: the end day's midnight plus one day minus one minute is 23:59 of that
        ' same day, giving hour1 = 23 and minute1 = 59. Day, month and year are read from the
        ' plain date, so they stay on the end day.
        dt = dt.Date.AddDays(1).AddMinutes(-1)
        Dim minute1 = dt.Minute
        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date.AddDays(1).AddMinutes(-1)
        Dim hour1 = dt.Hour
        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date
        Dim day1 = dt.Day
        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date
        Dim month1 = dt.Month
        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date
        Dim year1 = dt.Year
        ejDateEnd = New EJReportDate(minute1, hour1, day1, month1, year1)

        ' Rapor_Tipi is not used; the full report mode is always sent.
        report_mode = EJReportMode.FULL_REPORT

        Return controller.strerror(controller.printfEJReportBetweenDates(report_mode, ejDateStart, ejDateEnd))
    End Function

    ''' <summary>
    ''' Sends the start Z number, the end Z number plus one, Bilgi_Tipi and IPTALFIS in that order.
    ''' IsSeperate is not used.
    ''' </summary>
    Public Overrides Function PrintEJReportByZRange(Baslangic_Z_No As String, Bitis_Z_No As String, Bilgi_Tipi As String, IPTALFIS As String, IsSeperate As String) As String
        Dim report_mode = EJReportMode.FULL_REPORT

        ' String plus Integer is numeric addition here, so an end of "5" is sent as 6.
        Return controller.strerror(controller.printEJReportBetweenZReceiptNo(report_mode, CInt(Baslangic_Z_No), Bitis_Z_No + 1, CInt(Bilgi_Tipi), CInt(IPTALFIS)))
    End Function

    ''' <summary>
    ''' Bilgi_Tipi is not used.
    ''' </summary>
    Public Overrides Function PrintEJReportByZNo(Baslangic_Z_No As String, Bitis_Z_No As String, Bilgi_Tipi As String) As String
        Dim report_mode = EJReportMode.FULL_REPORT
        ' Baslangic_Z_No fills the second and third arguments, and Bitis_Z_No the fourth and
        ' fifth, as in PrintEJReportByZReceiptNo.
        Return controller.strerror(controller.printEJReportBetweenZReceiptNo(report_mode, CInt(Baslangic_Z_No), CInt(Baslangic_Z_No), CInt(Bitis_Z_No), CInt(Bitis_Z_No)))
    End Function

    Public Overrides Function PrintPastFiscalReportByDates(Baslangic_Tarihi As String, Bitis_Tarihi As String) As String
        ' Compares the strings, not the dates: equal text moves the end one day later, so the
        ' range becomes two days. The new Date is stored back in the String parameter as text in
        ' the current culture and then parsed again below.
        If Baslangic_Tarihi = Bitis_Tarihi Then
            Bitis_Tarihi = CDate(Bitis_Tarihi).AddDays(1)
        End If
        Dim date1 As FiscalReportDate, date2 As FiscalReportDate
        Dim dt As DateTime

        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim day = dt.Day
        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim month = dt.Month
        dt = Convert.ToDateTime(Baslangic_Tarihi.ToString())
        dt = dt.Date
        Dim year = dt.Year
        ' Only day, month and year are passed; any time part in the input is dropped.
        date1 = New FiscalReportDate(day, month, year)
        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date
        Dim day1 = dt.Day

        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date
        Dim month1 = dt.Month

        dt = Convert.ToDateTime(Bitis_Tarihi.ToString())
        dt = dt.Date
        Dim year1 = dt.Year
        date2 = New FiscalReportDate(day1, month1, year1)
        Return controller.strerror(controller.printPastFiscalReportBetweenDates(date1, date2))
    End Function

    Public Overrides Function PrintPastFiscalReportByZNo(Baslangic_Z_No As String, Bitis_Z_No As String) As String
        ' A string comparison, so "7" and "07" count as different. When equal, "7" + 1 adds as
        ' numbers and is stored back as "8", giving the range 7 to 8.
        If Baslangic_Z_No = Bitis_Z_No Then
            Bitis_Z_No = Bitis_Z_No + 1
        End If

        Return controller.strerror(controller.printPastFiscalReportBetweenZNo(CInt(Baslangic_Z_No), CInt(Bitis_Z_No)))
    End Function

    ''' <summary>
    ''' Prints the whole electronic journal in full report mode.
    ''' </summary>
    Public Overrides Function PrintEJReport() As String
        Dim report_mode As EJReportMode = EJReportMode.FULL_REPORT
        Return controller.strerror(controller.printEJReport(report_mode))
    End Function
    ''' <summary>
    ''' Picks a branch by comparing OdemeTipi with xh(), xi(), xl(), xm() and xo(). Three branches
    ''' make one paymentItemDetailed call, with payment types 1, 5 and 2. The card and food-card
    ''' branches start the payment and then poll the receipt status. Any other value returns the
    ''' text followed by xq(). ParaUstu, Birim_Fiyat, PrTip and Bekleme_Suresi are not used.
    ''' </summary>
    Public Overrides Function MakePayment(OdemeTipi As String, ParaUstu As String, BankaKodu As String, Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Dim payDetails As PaymentDetails
        ' Runs for every call, including a payment type that is then turned away.
        PrintInfoLine()
        Dim currency As CurrencyID
        ' qz() or sn() selects currency 0. Anything else goes through Val, so "2" becomes
        ' CurrencyID 2 and non-numeric text also becomes 0.
        If (ParaBirimi = Messages.qz()) Or (ParaBirimi = Messages.sn()) Then
            currency = CType(0, CurrencyID)
        Else
            currency = CType(Val(ParaBirimi), CurrencyID)
        End If
        ' Only the card branch uses this operator; the other branches pass operator 0.
        Dim bankOperator As BankOperatorId = CType(Val(BankaKodu), BankOperatorId)
        Dim result As String = Nothing
        Dim callback As GMP3Protocol.OnPaymentDetailedResultCallback

        If OdemeTipi = Messages.xh() Then
            result = CStr(controller.paymentItemDetailed(Messages.xh(), CType(1, PaymentType), currency, receiptID, payDetails, CDbl(Tutar), CType(0, BankOperatorId)))
            ' Keeps only the text before the first px(); if there is no px(), the whole status
            ' text is kept.
            result = result.Split(New String() {Messages.px()}, StringSplitOptions.None)(0)
        ElseIf OdemeTipi = Messages.xi() Then
            controller.strerror(controller.printProductItems(receiptID))
            ' On status 0 the callback waits 100 ms, copies the details into the method's
            ' payDetails local, which the lambda captures, and returns result as it is at that
            ' moment. Any other status returns ye() followed by the status number.
            callback = Function(status As ARStatus, details As PaymentDetails)
                           If status = CType(0, ARStatus) Then
                               Thread.Sleep(100)
                               payDetails = details
                               Return result
                           Else
                               Return Messages.ye() + CStr(CInt(status))
                           End If
                       End Function
            result = controller.strerror(controller.paymentItemCreditDetailed(Messages.xi(), currency, receiptID, callback, CDbl(Tutar), bankOperator))
            ' When the start call gives xj(), the method returns at once without polling.
            If result = Messages.xj() Then
                Return result
            End If
            ' Polls about every 100 ms. The loop exits on status 5 (the LCD screen is closed and
            ' the result returned), 3 (returns xk()) or 4 (returns the device description). With
            ' none of these within PAYMENT_TIMEOUT seconds it returns xk(), as for status 3.
            Dim waitUntil As DateTime = Now.AddSeconds(PAYMENT_TIMEOUT)
            Do
                Thread.Sleep(100)
                ' A fresh ReceiptStatus on each pass, so a code from an earlier query is never
                ' read again.
                Dim statusInfo As New ReceiptStatus()
                controller.queryReceiptStatus(receiptID, statusInfo)
                If statusInfo.statusCode = 5 Then
                    controller.strerror(controller.closeLcdInfoScreen())
                    Return result
                End If
                If statusInfo.statusCode = 3 Then
                    Return Messages.xk()
                End If
                If statusInfo.statusCode = 4 Then
                    Return statusInfo.descr
                End If
                Thread.Sleep(1)
            Loop While Now < waitUntil
            Return Messages.xk()
        ElseIf OdemeTipi = Messages.xl() Then
            ' Payment type 5 with description xl(); when the controller is Nothing, result stays
            ' Nothing.
            If controller IsNot Nothing Then
                result = CStr(controller.paymentItemDetailed(Messages.xl(), CType(5, PaymentType), currency, receiptID, payDetails, CDbl(Tutar), CType(0, BankOperatorId)))
            End If
        ElseIf OdemeTipi = Messages.xm() Then
            If controller IsNot Nothing Then
                ' The description sent is xn(), not xm(). The currency is fixed at 7 and the
                ' operator at 0, whatever ParaBirimi and BankaKodu hold.
                result = controller.strerror(controller.paymentItemFoodCard(Messages.xn(), CType(7, CurrencyID), receiptID, CDbl(Tutar), CType(0, FoodCardOperatorId)))
                If result = Messages.xj() Then
                    Return result
                End If
                ' Polls once a second. As in the card branch, status 5 closes the LCD screen and
                ' returns the result, 3 returns xk() and 4 the device description. With none of these
                ' within PAYMENT_TIMEOUT seconds it returns xk().
                Dim waitUntil As DateTime = Now.AddSeconds(PAYMENT_TIMEOUT)
                Do
                    Thread.Sleep(1000)
                    Dim foodStatusInfo As New ReceiptStatus()
                    controller.queryReceiptStatus(receiptID, foodStatusInfo)
                    ' Each poll writes the device's status description to the console.
                    Console.WriteLine(foodStatusInfo.descr)
                    If foodStatusInfo.statusCode = 5 Then
                        controller.strerror(controller.closeLcdInfoScreen())
                        Return result
                    End If
                    If foodStatusInfo.statusCode = 3 Then
                        Return Messages.xk()
                    End If
                    If foodStatusInfo.statusCode = 4 Then
                        Return foodStatusInfo.descr
                    End If
                    Thread.Sleep(1)
                Loop While Now < waitUntil
                Return Messages.xk()
            End If
        ElseIf OdemeTipi = Messages.xo() Then
            If controller IsNot Nothing Then
                ' Payment type 2, with xp() as the description.
                result = CStr(controller.paymentItemDetailed(Messages.xp(), CType(2, PaymentType), currency, receiptID, payDetails, CDbl(Tutar), CType(0, BankOperatorId)))
            End If
        Else
            Return OdemeTipi + Messages.xq()
        End If

        ' Only the cash, third and fifth branches reach this point. The card and food-card
        ' branches return inside or right after their loops.
        If payDetails.is_payment_completed Then
            ' In basket mode, a completed payment clears the basket; the LCD screen is then
            ' closed. Both statuses are ignored, and result is returned whether or not the payment
            ' completed.
            If CBool(Pos2.sepetsatis) Then
                controller.strerror(controller.clearBasketWithDiscount(receiptID))
            End If
            controller.closeLcdInfoScreen()
        End If

        Return result

    End Function
    ''' <summary>
    ''' Rows are numbered by list position, not by operator ID. An error status is returned as it
    ''' came; an empty list read without error returns an empty string.
    ''' </summary>
    Public Overrides Function GetBankList() As String
        Dim cardList As New List(Of OperatorIdBankPair)

        cevap = controller.strerror(controller.getBankList(cardList))

        Dim returnBanks As String = Messages.sn()
        For i As Integer = 0 To cardList.Count - 1
            ' Success is cw() or wx(); any other status ends the loop on its first pass and is
            ' returned as it is.
            If ((cevap = Messages.cw()) Or (cevap = Messages.wx())) Then

                ' Each row starts with rc(), so two banks give rc() + "0" + px() + name0 + rc() +
                ' "1" + px() + name1, with xd() removed from each name.
                returnBanks = returnBanks + Messages.rc() + (CType(i, String) + Messages.px() + Replace(cardList(i).name, Messages.xd(), Messages.sn(), , , CompareMethod.Binary))
            Else
                Return cevap

            End If
        Next
        If cardList.Count = 0 And Not ((cevap = Messages.cw()) Or (cevap = Messages.wx())) Then Return cevap
        Return returnBanks
    End Function
    ''' <summary>
    ''' Joins a new list that nothing fills, so String.Join returns an empty string and the device
    ''' is never queried.
    ''' </summary>
    Public Overrides Function GetFoodBankList() As String
        Dim cardList = New List(Of FoodCardOperatorId)
        Return String.Join(Messages.rc(), cardList)

    End Function
    ''' <summary>
    ''' Reads the VAT table into kdvs with its status ignored, and returns the rates of entries 0 to
    ''' 7 joined by px(). The count is always eight, regardless of vat_count.
    ''' </summary>
    Public Overrides Function GetVatsTable() As String
        controller.getVATsTable(kdvs)
        Return kdvs.vat(0).vatRate & Messages.px() & kdvs.vat(1).vatRate & Messages.px() & kdvs.vat(2).vatRate & Messages.px() & kdvs.vat(3).vatRate & Messages.px() & kdvs.vat(4).vatRate & Messages.px() & kdvs.vat(5).vatRate & Messages.px() & kdvs.vat(6).vatRate & Messages.px() & kdvs.vat(7).vatRate
    End Function
    ''' <summary>
    ''' Each section's vatId is matched against VAT table positions (1-based). When nothing matches,
    ''' kdvindice keeps the previous section's index, starting from 0.
    ''' </summary>
    Public Overrides Function LoadSectionsTable() As String
        Dim vat As VatsTable
        controller.getVATsTable(vat)
        Dim tmp As SectionsTable
        Dim depslist As String = Messages.sn()
        controller.getSectionsTable(tmp)
        ' Sized to section_count; without Preserve, earlier Pos2.deps entries are dropped.
        ReDim Pos2.deps(tmp.section_count - 1)
        Dim indice As Integer
        Dim kdvindice As Integer

        Try
            indice = 0
            Do While indice < tmp.section_count
                ' Example: a section with vatId 3 matches kdvindex 2, so its kdvid is 2 and its
                ' rate is vat.vat(2).vatRate.
                For kdvindex = 0 To vat.vat_count - 1
                    If tmp.section(indice).vatId = kdvindex + 1 Then
                        kdvindice = kdvindex
                    End If
                Next
                Pos2.deps(indice).kdvid = kdvindice
                Pos2.deps(indice).kdvorani = vat.vat(kdvindice).vatRate
                Pos2.deps(indice).isim = Replace(tmp.section(indice).descr.ToString(), Messages.xd(), Messages.sn(), , , CompareMethod.Binary)
                Pos2.deps(indice).limit = tmp.section(indice).limit
                Pos2.deps(indice).IsFood = False

                ' One row per section: VAT index, rate, name, limit and IsFood (set to False),
                ' separated by px() and ended by rc().
                depslist = depslist & Pos2.deps(indice).kdvid & Messages.px() & Pos2.deps(indice).kdvorani & Messages.px() & Pos2.deps(indice).isim & Messages.px() & Pos2.deps(indice).limit & Messages.px() & Pos2.deps(indice).IsFood & Messages.rc()

                indice = indice + 1
            Loop

            Return depslist

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Sections are separated by "~" and fields by "|". Field 0 is a 0-based VAT index, field 2 the
    ''' name and field 3 the limit; field 1 is not used, and the 1.0 argument is fixed. Each section
    ''' ID comes from the piece's position plus one.
    ''' </summary>
    Public Overrides Function SetSectionTable(DepUranlari As String) As String
        Dim deps() As String = DepUranlari.Split("~"c)
        Dim index As Integer = 0

        ' The last piece is skipped, so input must end with "~". For example,
        ' "0|a|A|100~1|b|B|50~" sets section 1 to name A, VAT 1 and limit 100, and section 2 to B,
        ' VAT 2 and limit 50. Only the last status is returned, and with no sections cevap keeps
        ' its earlier value.
        For index = 0 To deps.Length - 2
            Dim fields As String() = deps(index).Split("|"c)
            cevap = controller.strerror(controller.setSectionTable(fields(2), CType(index + 1, SectionID), 1.0, CInt(CDbl(fields(0)) + 1), CDbl(fields(3))))

        Next index
        Return cevap
    End Function
    ''' <summary>
    ''' These Unsupported overrides, and the two further down, ignore their arguments and return
    ''' xr() without calling the device.
    ''' </summary>
    Public Overrides Function UnsupportedWithFourArgs(bolum As String, bolum_ismi As String, vat_rate As String, dep_limit As String) As String
        Return Messages.xr()
    End Function
    Public Overrides Function UnsupportedWithTwoArgs(Baslangic_Z_No As String, Bitis_Z_No As String) As String
        Return Messages.xr()
    End Function

    Public Overrides Function UnsupportedNoArgs() As String
        Return Messages.xr()
    End Function
    Public Overrides Function UnsupportedWithOneArg(raporBasTarihi As String) As String
        Return Messages.xr()
    End Function

    Public Overrides Function UnsupportedWithOneArgAlt(Baslangic_Tarihi As String) As String
        Return Messages.xr()
    End Function

    ''' <summary>
    ''' Passes 0 as ParaUstu and BankaKodu; they become "0" when converted to the String parameters.
    ''' </summary>
    Public Overrides Function PayByCash(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xh(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByCredit(Tutar As String, ParaUstu As String, BankaKodu As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xi(), ParaUstu, BankaKodu, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    ''' <summary>
    ''' The wrappers from here on only choose an OdemeTipi value. MakePayment handles a value only
    ''' when it equals xh(), xi(), xl(), xm() or xo(), and any other value comes back as unsupported
    ''' text. PayByPaymentTypeTwelve uses xo() and PayByOtherType uses xl().
    ''' </summary>
    Public Overrides Function PayByDebitCard(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xs(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByFoodCard(Tutar As String, BankaKodu As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        ' BankaKodu is passed on, but the food-card branch ignores it.
        Return MakePayment(Messages.xm(), 0, BankaKodu, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeFive(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xt(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeSix(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xu(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeSeven(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xv(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeEight(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xw(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeNine(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xx(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeTen(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xy(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeEleven(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xz(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByPaymentTypeTwelve(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xo(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    Public Overrides Function PayByOtherType(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
        Return MakePayment(Messages.xl(), 0, 0, Tutar, ParaBirimi, Birim_Fiyat, PrTip, Bekleme_Suresi)
    End Function

    ''' <summary>
    ''' Durum is ignored; ya() is returned for any input.
    ''' </summary>
    Public Overrides Function GetStatusText(Durum As String) As String
        Return Messages.ya()
    End Function

    Public Overrides Function RemoveDevice(Seri_No As String) As String
        ' The raw status is returned as text, not through strerror.
        Return CStr(controller.removeDevice(Seri_No))
    End Function
    Public Overrides Function PrintEJReportByZReceiptNo(Baslangic_Z_No As String, Bitis_Z_No As String, Bilgi_Tipi As String) As String
        Dim report_mode = EJReportMode.FULL_REPORT

        ' The start Z number fills the second and third arguments and the end Z number the fourth
        ' and fifth. Bilgi_Tipi is not used.
        Return controller.strerror(controller.printEJReportBetweenZReceiptNo(report_mode, CInt(Baslangic_Z_No), CInt(Baslangic_Z_No), CInt(Bitis_Z_No), CInt(Bitis_Z_No)))
    End Function


    Public Overrides Function GetSuccessMessage() As String
        Return Messages.cw()
    End Function
    Public Overrides Function UnsupportedNoArgsAlt() As String
        Return Messages.xr()
    End Function
    Public Overrides Function UnsupportedWithOneArgB(Baslangic_Z_No As String) As String
        Return Messages.xr()
    End Function

    Public Overrides Function GetSuccessMessageNoArgs() As String
        Return Messages.cw()

    End Function
    ''' <summary>
    ''' Sends nothing to the device and returns cw().
    ''' </summary>
    Public Overrides Function CloseReceipt() As String
        Return Messages.cw()
    End Function
    Public Overrides Function BankBatchClose(Banka As String) As String
        ' Banka is not used; bankBatchClose takes no argument.
        Return controller.strerror(controller.bankBatchClose())
    End Function
    Public Overrides Function GetErrorText(Hata_Kodu As String) As String
        ' Hata_Kodu must convert to an Integer, or CInt throws; "-3", for example, is looked up as
        ' ARStatus -3.
        Return controller.strerror(CType(CInt(Hata_Kodu), ARStatus))
    End Function
    Public Overrides Function GetReceiptLimit() As String
        Dim limit As Double
        ' The read status is ignored, and the Double is returned as text.
        controller.getReceiptLimit(limit)
        Return limit
    End Function
    Public Overrides Function SetReceiptLimit(Fis_Limiti As String) As String
        ' The raw status is returned as text, not through strerror.
        Return CStr(controller.setReceiptLimit(CDbl(Fis_Limiti)))
    End Function
    Public Overrides Function GetHeaderLines() As String
        Dim lines(9) As String
        Dim i As Integer = 0
        For i = 0 To 9
            Dim header As New HeaderInfo()
            cevap = controller.getHeaderLine(i, header)
            lines(i) = header.descr
        Next
        ' The ten descriptions are joined by px(), and then xd() is removed from the whole string.
        Return Replace(lines(0) + Messages.px() + lines(1) + Messages.px() + lines(2) + Messages.px() + lines(3) + Messages.px() + lines(4) + Messages.px() + lines(5) + Messages.px() + lines(6) + Messages.px() + lines(7) + Messages.px() + lines(8) + Messages.px() + lines(9), Messages.xd(), Messages.sn(), , , CompareMethod.Binary)
    End Function
    Public Overrides Function SetCurrencyRates(Kur1 As String, Kur2 As String, Kur3 As String) As String
        ' Sets currencies 1, 2 and 3 with the names yb(), yc() and yd(). Each status overwrites
        ' cevap, so only the third is returned, as raw status text.
        cevap = controller.setCurrencyTable(CType(1, CurrencyID), Messages.yb(), CDbl(Kur1))
        cevap = controller.setCurrencyTable(CType(2, CurrencyID), Messages.yc(), CDbl(Kur2))
        cevap = controller.setCurrencyTable(CType(3, CurrencyID), Messages.yd(), CDbl(Kur3))
        Return cevap
    End Function
    Public Overrides Function SetCurrencyTable(Profil As String) As String
        ' Profil is ignored; this only reads the table back as GetCurrencyTable does.
        Return GetCurrencyTable()
    End Function
    Public Overrides Function SetHeaderLines(Baslik_Satiri_1 As String, Baslik_Satiri_2 As String, Baslik_Satiri_3 As String, Baslik_Satiri_4 As String, Baslik_Satiri_5 As String, Baslik_Satiri_6 As String, Baslik_Satiri_7 As String, Baslik_Satiri_8 As String, Baslik_Satiri_9 As String, Baslik_Satiri_10 As String) As String
        cevap = controller.setHeaderLine(0, Baslik_Satiri_1, CType(3, HeaderStyle))
        cevap = controller.setHeaderLine(1, Baslik_Satiri_2, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(2, Baslik_Satiri_3, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(3, Baslik_Satiri_4, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(4, Baslik_Satiri_5, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(5, Baslik_Satiri_6, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(6, Baslik_Satiri_7, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(7, Baslik_Satiri_8, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(8, Baslik_Satiri_9, CType(1, HeaderStyle))
        cevap = controller.setHeaderLine(9, Baslik_Satiri_10, CType(1, HeaderStyle))
        Return controller.strerror(CType(CInt(cevap), ARStatus))
    End Function
    Public Overrides Function GetVersionInfo() As String
        ' NET library version, device software version and application version, in that order,
        ' joined by px().
        Return GetNetLibVersion() & Messages.px() & GetOkcSoftwareVersion() & Messages.px() & GetAppVersion()
    End Function
    Public Overrides Function GetDeviceStatus() As String
        ' The raw device status is returned as text.
        Return CStr(controller.getDeviceStatus())
    End Function
#End Region
End Class
