''' <summary>
''' Base of the cash-register drivers that Pos2 sends every command to: every parameter and every
''' result is text.
''' </summary>
Public MustInherit Class ICashRegister
    ''' <summary>
    ''' Every argument and result is text, so callers compare strings rather than status codes. In
    ''' OkcTerminal this creates the device from Gonderici_Eku_No, registers E_COM_Port and returns
    ''' the pairing status, and every member that reaches the device needs Connect to have run
    ''' first.
    ''' </summary>
    Public MustOverride Function Connect(EKU_Tuketim_Frmtrii_Sistem_No As String, E_COM_Port As String, Gonderici_Eku_No As String, Running_True_Offline_False As String, Log_File_Path As String) As String
    ''' <summary>
    ''' OkcTerminal pads the first argument with spaces to centre it in 24 columns and returns the
    ''' device's raw integer status as text, not translated status text.
    ''' </summary>
    Public MustOverride Function PrintCenteredLine(EKU_Tuketim_Frmtrii_Sistem_No As String, Kapatacag_Gun_Tarihi As String) As String
    ''' <summary>
    ''' OkcTerminal returns a status row followed by one row per currency ID 0 to 11, and refills
    ''' Pos2.kurs as it goes.
    ''' </summary>
    Public MustOverride Function GetCurrencyTable() As String
    Public MustOverride Function PrintInfoLine() As String
    ''' <summary>
    ''' OkcTerminal reads this for the receipt ID from the last receipt begin and returns 0 as text
    ''' when the read fails.
    ''' </summary>
    Public MustOverride Function GetZNo() As String
    Public MustOverride Function GetReceiptNo() As String
    ''' <summary>
    ''' OkcTerminal converts the cashier code with CInt, so a non-numeric code throws before the
    ''' device is called.
    ''' </summary>
    Public MustOverride Function LoginCashier(Kullanici_Kodu As String, Yoneticisifre As String) As String
    ''' <summary>
    ''' Opens the receipt whose ID the item, subtotal, adjustment and payment members reuse, so it
    ''' must come before them. OkcTerminal returns cw() on success.
    ''' </summary>
    Public MustOverride Function BeginSale() As String
    ''' <summary>
    ''' This and the next four members open a new receipt themselves, so BeginSale is not called
    ''' before them and they replace the current receipt ID.
    ''' </summary>
    Public MustOverride Function SaleWithBillInfo(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String, F_Tipi As String) As String
    Public MustOverride Function BillInfoReceiptByDispatch(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String, F_Tipi As String) As String
    Public MustOverride Function ArchiveInfoReceipt(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String, F_Tipi As String) As String
    Public MustOverride Function AdvanceInfoReceipt(FaturaFisiNo As String, FaturaFisiTarihi As String, OdemeTutari As String) As String
    Public MustOverride Function CollectionInfoReceipt(MusteriAd_Soyad_UnvaniBilgi As String, MusteriAdres As String, Fatura_Giris_Tarihi As String, Tahsilat_Tutari As String, MusteriVergiNo_TC_VergiNo As String, MusteriVergiDairesi As String) As String
    ''' <summary>
    ''' OkcTerminal returns the payment subtotal as culture-formatted text. In basket mode it prints
    ''' the basket first.
    ''' </summary>
    Public MustOverride Function FinishBasketSubtotal() As String
    ''' <summary>
    ''' OkcTerminal voids the printed receipt outside basket mode and clears the basket inside it.
    ''' </summary>
    Public MustOverride Function CancelReceipt() As String
    ''' <summary>
    ''' Numbers arrive as text and are converted inside the implementation; in OkcTerminal a
    ''' non-numeric price, quantity or Depno throws, and in basket mode so does an empty Indi.
    ''' </summary>
    Public MustOverride Function AddItem(ProductName As String, ProductID As String, ProductQuantity As String, Depno As String, ProductPrice As String, Barcode As String, IsSaleDiscount As String, Indi As String, BucketNumber As String) As String
    Public MustOverride Function PrintOpenBasket() As String
    ''' <summary>
    ''' Identifies the item by VAT rate instead of section; OkcTerminal files it under the default
    ''' section.
    ''' </summary>
    Public MustOverride Function AddItemByVat(ProductName As String, ProductID As String, ProductQuantity As String, VatRate As String, ProductPrice As String, Barcode As String, IsVoid As String) As String
    ''' <summary>
    ''' These four differ only in direction and in amount versus percent. OkcTerminal applies all of
    ''' them to the current receipt ID.
    ''' </summary>
    Public MustOverride Function AddReceiptDiscount(Isk_Fis_Tutari As String, Tutar_Update As String) As String
    Public MustOverride Function AddReceiptSurcharge(Dar_Fis_Tutari As String, Tutar_Update As String) As String
    Public MustOverride Function AddReceiptPercentSurcharge(Dar_Fis_Yuzde As String) As String
    Public MustOverride Function AddReceiptPercentDiscount(Isk_Fis_Yuzde As String) As String
    Public MustOverride Function PrintDailyXReport() As String
    ''' <summary>
    ''' OkcTerminal logs in as admin with Pos2.yoneticisifre before printing, and does not check
    ''' that login's status.
    ''' </summary>
    Public MustOverride Function PrintDailyZReport() As String
    ''' <summary>
    ''' OkcTerminal widens the end date to 23:59 of its day and prints a full report whatever
    ''' Rapor_Tipi holds.
    ''' </summary>
    Public MustOverride Function PrintEJReportByDates(Baslangic_Tarihi As String, Bitis_Tarihi As String, Rapor_Tipi As String) As String
    Public MustOverride Function PrintEJReportByZRange(Baslangic_Z_No As String, Bitis_Z_No As String, Bilgi_Tipi As String, IPTALFIS As String, IsSeperate As String) As String
    Public MustOverride Function PrintEJReportByZNo(Baslangic_Z_No As String, Bitis_Z_No As String, Bilgi_Tipi As String) As String
    Public MustOverride Function PrintPastFiscalReportByDates(Baslangic_Tarihi As String, Bitis_Tarihi As String) As String
    ''' <summary>
    ''' OkcTerminal adds one to the end number when both numbers are equal, so "3" and "3" becomes 3
    ''' to 4.
    ''' </summary>
    Public MustOverride Function PrintPastFiscalReportByZNo(Baslangic_Z_No As String, Bitis_Z_No As String) As String
    Public MustOverride Function PrintEJReport() As String
    ''' <summary>
    ''' Dispatches on the OdemeTipi text. Each PayBy member below calls it with one fixed type text.
    ''' Card and food-card payments can block for up to 120 seconds while the receipt status is
    ''' polled.
    ''' </summary>
    Public MustOverride Function MakePayment(OdemeTipi As String, ParaUstu As String, BankaKodu As String, Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    ''' <summary>
    ''' OkcTerminal returns rows numbered by list position, or the status text when the read fails.
    ''' </summary>
    Public MustOverride Function GetBankList() As String
    Public MustOverride Function GetFoodBankList() As String
    ''' <summary>
    ''' OkcTerminal returns the first eight VAT rates joined by px().
    ''' </summary>
    Public MustOverride Function GetVatsTable() As String
    ''' <summary>
    ''' OkcTerminal also refills Pos2.deps, one entry per section.
    ''' </summary>
    Public MustOverride Function LoadSectionsTable() As String
    ''' <summary>
    ''' Input is "~"-terminated entries with "|"-separated fields, for example "0|x|Food|100~".
    ''' </summary>
    Public MustOverride Function SetSectionTable(DepUranlari As String) As String
    ''' <summary>
    ''' OkcTerminal answers this and the other Unsupported members with xr() and does nothing else.
    ''' </summary>
    Public MustOverride Function UnsupportedWithFourArgs(bolum As String, bolum_ismi As String, vat_rate As String, dep_limit As String) As String
    Public MustOverride Function UnsupportedWithTwoArgs(Baslangic_Z_No As String, Bitis_Z_No As String) As String
    Public MustOverride Function UnsupportedNoArgs() As String
    Public MustOverride Function UnsupportedWithOneArg(raporBasTarihi As String) As String
    Public MustOverride Function UnsupportedWithOneArgAlt(Baslangic_Tarihi As String) As String
    Public MustOverride Function PayByCash(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByCredit(Tutar As String, ParaUstu As String, BankaKodu As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByDebitCard(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByFoodCard(Tutar As String, BankaKodu As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeFive(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeSix(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeSeven(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeEight(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeNine(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeTen(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeEleven(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    Public MustOverride Function PayByPaymentTypeTwelve(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    ''' <summary>
    ''' OkcTerminal returns ya() whatever Durum holds.
    ''' </summary>
    Public MustOverride Function GetStatusText(Durum As String) As String
    Public MustOverride Function RemoveDevice(Seri_No As String) As String
    Public MustOverride Function PrintEJReportByZReceiptNo(Baslangic_Z_No As String, Bitis_Z_No As String, Bilgi_Tipi As String) As String
    ''' <summary>
    ''' OkcTerminal returns cw() here, as it does for GetSuccessMessageNoArgs and CloseReceipt.
    ''' </summary>
    Public MustOverride Function GetSuccessMessage() As String
    Public MustOverride Function UnsupportedNoArgsAlt() As String
    Public MustOverride Function UnsupportedWithOneArgB(Baslangic_Z_No As String) As String
    Public MustOverride Function GetSuccessMessageNoArgs() As String
    Public MustOverride Function BankBatchClose(Banka As String) As String
    ''' <summary>
    ''' OkcTerminal converts the code with CInt, so non-numeric text throws.
    ''' </summary>
    Public MustOverride Function GetErrorText(Hata_Kodu As String) As String
    Public MustOverride Function GetReceiptLimit() As String
    Public MustOverride Function SetReceiptLimit(Fis_Limiti As String) As String
    Public MustOverride Function GetHeaderLines() As String
    ''' <summary>
    ''' OkcTerminal writes currency IDs 1 to 3 in order and returns only the raw code of the third
    ''' write.
    ''' </summary>
    Public MustOverride Function SetCurrencyRates(Kur1 As String, Kur2 As String, Kur3 As String) As String
    ''' <summary>
    ''' OkcTerminal writes the first line with a different style from the other nine.
    ''' </summary>
    Public MustOverride Function SetHeaderLines(Baslik_Satiri_1 As String, Baslik_Satiri_2 As String, Baslik_Satiri_3 As String, Baslik_Satiri_4 As String, Baslik_Satiri_5 As String, Baslik_Satiri_6 As String, Baslik_Satiri_7 As String, Baslik_Satiri_8 As String, Baslik_Satiri_9 As String, Baslik_Satiri_10 As String) As String
    Public MustOverride Function GetVersionInfo() As String
    Public MustOverride Function GetDeviceStatus() As String
    Public MustOverride Function CloseReceipt() As String
    Public MustOverride Function PayByOtherType(Tutar As String, ParaBirimi As String, Birim_Fiyat As String, PrTip As String, Bekleme_Suresi As String) As String
    ''' <summary>
    ''' OkcTerminal answers by reading the table back through GetCurrencyTable.
    ''' </summary>
    Public MustOverride Function SetCurrencyTable(Profil As String) As String
End Class
