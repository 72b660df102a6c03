' Sends sale, discount, payment, report and settings commands to a connected cash register through
' DeviceLink and DeviceCommands, and turns each device answer into a result string. Most device
' answers pass through HandleDeviceResult or _hatakodlari. Money amounts go to the device in
' hundredths, made with CDbl(text) * 100. The shared sonuc field keeps the last result, and
' several methods return it. The shared deps array is filled by programlama_departmanlistesi and
' read by evrak_satirsatiskdv, so the department listing must run before any sale can find a
' department.
Imports System.Text
Imports App.Currency
Imports Localization

Namespace DateCalculators
    Partial Public Class CashRegisterClient
        Inherits OKC

        ''' <summary>
        ''' Sells one item line. The item's tax rate picks a department, an ItemRecord is built from
        ''' the text arguments, and the record is either added to a basket frame or sent at once
        ''' with retries. The outcome goes through HandleDeviceResult. Only the first twelve entries
        ''' of deps are searched. If deps is empty, every call returns afv.
        ''' </summary>
        Public Overrides Function evrak_satirsatiskdv(ByVal isim As String, ByVal barkod As String, ByVal miktar As String, ByVal id As String, ByVal fiyat As String, ByVal kg As String, ByVal curCode As String) As String
            Dim deptNo As Integer

            ' Departments are tried in index order, so when two share a rate the lower index
            ' always wins. id must equal the whole-number rate that programlama_departmanlistesi stores, e.g.
            ' "18".
            If Mitatec.deps.Length > 0 AndAlso id = Mitatec.deps(0).kdvorani Then
                deptNo = 0
            ElseIf Mitatec.deps.Length > 1 AndAlso id = Mitatec.deps(1).kdvorani Then
                deptNo = 1
            ElseIf Mitatec.deps.Length > 2 AndAlso id = Mitatec.deps(2).kdvorani Then
                deptNo = 2
            ElseIf Mitatec.deps.Length > 3 AndAlso id = Mitatec.deps(3).kdvorani Then
                deptNo = 3
            ElseIf Mitatec.deps.Length > 4 AndAlso id = Mitatec.deps(4).kdvorani Then
                deptNo = 4
            ElseIf Mitatec.deps.Length > 5 AndAlso id = Mitatec.deps(5).kdvorani Then
                deptNo = 5
            ElseIf Mitatec.deps.Length > 6 AndAlso id = Mitatec.deps(6).kdvorani Then
                deptNo = 6
            ElseIf Mitatec.deps.Length > 7 AndAlso id = Mitatec.deps(7).kdvorani Then
                deptNo = 7
            ElseIf Mitatec.deps.Length > 8 AndAlso id = Mitatec.deps(8).kdvorani Then
                deptNo = 8
            ElseIf Mitatec.deps.Length > 9 AndAlso id = Mitatec.deps(9).kdvorani Then
                deptNo = 9
            ElseIf Mitatec.deps.Length > 10 AndAlso id = Mitatec.deps(10).kdvorani Then
                deptNo = 10
            ElseIf Mitatec.deps.Length > 11 AndAlso id = Mitatec.deps(11).kdvorani Then
                deptNo = 11
            Else
                ' No department among the first twelve has this rate, so nothing is sent to the
                ' device.
                Return Messages.afv()
            End If

            Dim ExtraIn As New ReceiptData()
            Dim item As New ItemRecord()
            item.type = 1
            item.subType = 0
            item.deptIndex = CByte(deptNo)
            ' Price in hundredths: "12.50" gives 1250. CUInt rounds half to even, so "12.345"
            ' gives 1234. A negative price throws OverflowException.
            item.amount = CUInt(CDbl(fiyat) * 100)
            ' curCode must be a whole number from 0 to 65535, or the conversion throws.
            item.currency = CUShort(curCode)
            ' CUInt(miktar) always runs, even for weighed items, so miktar must fit a UInteger
            ' before the kg branch is reached.
            item.count = CUInt(miktar)
            item.pluPriceIndex = 0
            ' kg is a string used as a Boolean, so it must read as "True", "False" or a number, or
            ' an InvalidCastException is thrown.
            If kg Then
                ' Weighed items are counted in thousandths with precision 3: miktar "1.25" gives
                ' 1250.
                item.count = CUInt(miktar * 1000)
                item.countPrecition = 3
                item.unitType = ItemUnit.ITEM_KILOGRAM
            Else
                item.unitType = ItemUnit.ITEM_NONE
                item.countPrecition = 0
            End If
            item.name = isim
            item.barcode = barkod

            ' In basket mode the item is only encoded into a 1024-byte buffer, and its length is
            ' returned by ExecuteCommand. AppendBasketFrame adds it to the frame with afl, and
            ' nothing else is sent here.
            If Mitatec.sepetsatis Then
                Dim b As Byte()
                b = New Byte(1023) {}
                Dim plusatis As Integer = 0
                plusatis = DeviceLink.ExecuteCommand(b, b.Length, item)
                Mitatec.sonuc = AppendBasketFrame(Messages.afl(), b, plusatis)
            Else
                Dim PluSatışStokBulunamadı As Integer = 0
                ' Repeats the sale until the device answers with something other than afh, afi,
                ' afj or afm. afh and afi reset the transaction state, and afj reruns a
                ' yazarkasabagla before retrying. Neither path has an attempt limit.
                While (1)
                    Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), item, ExtraIn, 10000)
                    If Mitatec.sonuc = Messages.afh() Or Mitatec.sonuc = Messages.afi() Then
                        ResetTransactionState()
                    ElseIf (Mitatec.sonuc = Messages.afm() And PluSatışStokBulunamadı < 3) Then
                        PluSatışStokBulunamadı += 1
                    ElseIf (Mitatec.sonuc = Messages.afm() And PluSatışStokBulunamadı >= 3) Then
                        ' The open document is dropped through evrak_belgeiptal, and the result is
                        ' replaced by afn before the loop ends.
                        evrak_belgeiptal()
                        Mitatec.sonuc = Messages.afn()
                        Exit While
                    ElseIf Mitatec.sonuc = Messages.afj() Then
                        yazarkasabagla(Mitatec.okcbaglanti_tip, Mitatec.okcbaglanti_adres, Mitatec.okcbaglanti_serino, Mitatec.sepetsatis, Mitatec.yoneticisifre)
                    Else
                        Exit While
                    End If
                End While
            End If

            Return HandleDeviceResult(Mitatec.sonuc)
        End Function

        ''' <summary>
        ''' Applies a percentage discount to receipt line satirno and returns the answer through
        ''' HandleDeviceResult.
        ''' </summary>
        Public Overrides Function indirim_satir_yuzde(ByVal oran As String, ByVal satirno As String) As String
            Dim pbuf As ReceiptData = New ReceiptData()
            Dim buf = New Byte(23) {}
            Dim i = 0
            While i <= buf.Length - 1
                buf(i) = &HFF
                i += 1
            End While
            ' When no transaction handle is resolved, the state is reset first. The handle is
            ' resolved again in the call below, so it picks up the reset. This check exists only
            ' in this discount method.
            If ResolveTransactionHandle(CurrentInterface) = 0 Then
                ResetTransactionState()
            End If
            ' oran must be a whole number from 0 to 255 (CByte) and satirno from 0 to 65535 (CUShort).
            ' Otherwise the conversion throws before anything is sent.
            Return HandleDeviceResult(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CByte(oran), Messages.xn(), pbuf, CUShort(satirno), 0, 10000))
        End Function

        ''' <summary>
        ''' Applies an amount discount to line satirno. fiyat is sent as a signed value in
        ''' hundredths, so "2.50" gives 250. No handle check or reset is done first.
        ''' </summary>
        Public Overrides Function indirim_satir_tutar(ByVal fiyat As String, ByVal satirno As String) As String
            Dim pbuf As ReceiptData = New ReceiptData()
            Dim buf = New Byte(23) {}
            Dim i = 0
            While i <= buf.Length - 1
                buf(i) = &HFF
                i += 1
            End While
            Return HandleDeviceResult(DeviceLink.ExecuteSaleStep(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CInt(CDbl(fiyat) * 100), Messages.xn(), pbuf, CUShort(satirno), 10000))
        End Function

        ''' <summary>
        ''' Applies an amount discount in hundredths, with 65535 where the line discounts pass
        ''' satirno.
        ''' </summary>
        Public Overrides Function indirim_tutar(ByVal fiyat As String) As String
            Dim pbuf As ReceiptData = New ReceiptData()
            Dim buf = New Byte(23) {}
            Dim i = 0
            While i <= buf.Length - 1
                buf(i) = &HFF
                i += 1
            End While
            ' Unlike the neighbouring calls, the raw device result is returned without
            ' HandleDeviceResult.
            Return DeviceLink.ExecuteSaleStep(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CInt(CDbl(fiyat) * 100), Messages.xn(), pbuf, CUShort(65535), 10000)
        End Function

        ''' <summary>
        ''' Applies a percentage discount with 65535 as the line number. Despite its name, fiyat is
        ''' converted with CByte, so it must be a whole percentage from 0 to 255.
        ''' </summary>
        Public Overrides Function indirim_yuzde(ByVal fiyat As String) As String
            Dim pbuf As ReceiptData = New ReceiptData()
            Dim buf = New Byte(23) {}
            Dim i = 0
            While i <= buf.Length - 1
                buf(i) = &HFF
                i += 1
            End While
            Return HandleDeviceResult(DeviceLink.ExecuteCommand(CurrentInterface, ResolveTransactionHandle(CurrentInterface), CByte(fiyat), Messages.xn(), pbuf, CUShort(65535), 0, 10000))
        End Function

        ''' <summary>
        ''' Builds an EkuReport whose fields depend on reportType, then sends it with a 120000
        ''' timeout, which is longer than the 10000 used by other commands. Only the supervisor
        ''' password is set for types with no matching branch. The value from HandleDeviceResult is
        ''' returned as Object, which the callers turn into a string with CStr.
        ''' </summary>
        Public Function SendReportRequest(ByVal reportType As Integer, ByVal startFNo As Integer, ByVal endFNo As Integer, ByVal startZNo As Integer, ByVal endZNo As Integer, ByVal startDate As DateTime, ByVal endDate As DateTime, ByVal ekuNo As Integer) As Object
            Dim report As New EkuReport()
            report.Password.supervisor = Mitatec.yoneticisifre
            ' Type 16 fills the same start and finish date-time fields as the two-date range.
            If reportType = ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_IKI_TARIH_ARASI Or reportType = 16 Then
                report.start.date.year = CUShort(startDate.Year)
                report.start.date.month = CByte(startDate.Month)
                report.start.date.day = CByte(startDate.Day)
                report.start.time.hour = CByte(startDate.Hour)
                report.start.time.minute = CByte(startDate.Minute)
                report.start.time.second = CByte(startDate.Second)
                report.finish.date.year = CUShort(endDate.Year)
                report.finish.date.month = CByte(endDate.Month)
                report.finish.date.day = CByte(endDate.Day)
                report.finish.time.hour = CByte(endDate.Hour)
                report.finish.time.minute = CByte(endDate.Minute)
                report.finish.time.second = CByte(endDate.Second)
            ElseIf reportType = ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_IKI_Z_ARASI Then
                report.finish.ZNo = CUInt(endZNo)
                report.start.ZNo = CUInt(startZNo)
            ElseIf reportType = ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_FISTEN_FISE Then
                report.finish.ZNo = CUInt(endZNo)
                report.start.ZNo = CUInt(startZNo)
                report.finish.FNo = CUInt(endFNo)
                report.start.FNo = CUInt(startFNo)
                report.EKUNo = CUInt(ekuNo)
            ElseIf reportType = ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_Z_KOPYA Then
                report.EKUNo = CUInt(ekuNo)
            ElseIf reportType = ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_BIT_MALI_RAPOR Then
                ' A positive startZNo chooses a Z range. Otherwise the dates are used, so
                ' rapor_malibellekraporuz called with ilkZ "0" falls back to the dates built from
                ' afw.
                If startZNo > 0 Then
                    report.finish.ZNo = CUInt(endZNo)
                    report.start.ZNo = CUInt(startZNo)
                Else
                    report.start.date.year = CUShort(startDate.Year)
                    report.start.date.month = CByte(startDate.Month)
                    report.start.date.day = CByte(startDate.Day)
                    report.start.time.hour = CByte(startDate.Hour)
                    report.start.time.minute = CByte(startDate.Minute)
                    report.start.time.second = CByte(startDate.Second)
                    report.finish.date.year = CUShort(endDate.Year)
                    report.finish.date.month = CByte(endDate.Month)
                    report.finish.date.day = CByte(endDate.Day)
                    report.finish.time.hour = CByte(endDate.Hour)
                    report.finish.time.minute = CByte(endDate.Minute)
                    report.finish.time.second = CByte(endDate.Second)
                End If
            End If
            ' A status query is sent just before the report, and its result is not checked.
            DeviceCommands.QueryLastStatus(CurrentInterface, ResolveTransactionHandle(CurrentInterface), 10000)
            Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, reportType, report, 120000)
            Return HandleDeviceResult(Mitatec.sonuc)
        End Function

        Public Overrides Function rapor_x() As String
            ' CDate(afw) must parse as a date, or the call throws before SendReportRequest runs.
            ' The same holds for the other report wrappers that pass afw.
            Return CStr(SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_BIT_X_RAPOR, 0, 0, 0, 0, CDate(Messages.afw()), CDate(Messages.afw()), 1))
        End Function

        Public Overrides Function rapor_z() As String
            Return CStr(SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_BIT_Z_RAPOR, 0, 0, 0, 0, CDate(Messages.afw()), CDate(Messages.afw()), 1))
        End Function

        ''' <summary>
        ''' Requests the end-of-day totals for one bank application. bankaId must fit a UShort. Up
        ''' to 24 result slots are provided. The raw device answer is returned without
        ''' HandleDeviceResult.
        ''' </summary>
        Public Overrides Function rapor_gunsonu(ByVal bankaId As String) As String
            Dim sonuclar As BkmResult() = New BkmResult(23) {}
            Dim adet As UShort = 0
            Return DeviceLink.ExecuteCommand(CurrentInterface, CUShort(bankaId), adet, sonuclar, 1200)
        End Function

        Public Overrides Function rapor_ekubelgeokumazno(ByVal ilkZ As String, ByVal sonZ As String, ByVal ilkFis As String, ByVal sonFis As String, ByVal ekuNo As String) As String
            Return CStr(SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_IKI_Z_ARASI, 0, 0, CInt(ilkZ), CInt(sonZ), CDate(Messages.afw()), CDate(Messages.afw()), CInt(ekuNo)))
        End Function

        Public Overrides Function rapor_malibellekraporutarih(ByVal baslangic As String, ByVal bitis As String) As String
            Return CStr(SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_BIT_MALI_RAPOR, 0, 0, 0, 0, CDate(baslangic), CDate(bitis), 1))
        End Function

        Public Overrides Function rapor_malibellekraporuz(ByVal ilkZ As String, ByVal sonZ As String) As String
            Return CStr(SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_BIT_MALI_RAPOR, 0, 0, CInt(ilkZ), CInt(sonZ), CDate(Messages.afw()), CDate(Messages.afw()), 1))
        End Function

        Public Overrides Function rapor_ekudetay() As String
            Return CStr(SendReportRequest(ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_DETAIL, 0, 0, 0, 0, CDate(Messages.afw()), CDate(Messages.afw()), 1))
        End Function

        ''' <summary>
        ''' Records one payment. A payment name is first mapped to a numeric type code held as text,
        ''' and a Select Case on that text then builds a single PaymentItem for RunPaymentLoop. A
        ''' value that matches no name passes through unchanged, so a caller may give a code
        ''' directly, such as "4".
        ''' </summary>
        Public Overrides Function odeme(ByVal odemeTipi As String, ByVal taksit As String, ByVal bankaId As String, ByVal tutar As String, ByVal dovizKodu As String, ByVal bilgi1 As String, ByVal bilgi2 As String, ByVal bilgi3 As String) As String
            If odemeTipi = Messages.ky() Then
                odemeTipi = CStr(32UL)
            ElseIf odemeTipi = Messages.kz() Then
                odemeTipi = CStr(512UL)
            ElseIf odemeTipi = Messages.la() Then
                odemeTipi = CStr(16UL)
            ElseIf odemeTipi = Messages.ju() Then
                odemeTipi = CStr(1024UL)
            ElseIf odemeTipi = Messages.lb() Then
                odemeTipi = CStr(64UL)
            ElseIf odemeTipi = Messages.lc() Then
                odemeTipi = CStr(128UL)
            ElseIf odemeTipi = Messages.ld() Then
                odemeTipi = CStr(256UL)
            ElseIf odemeTipi = Messages.le() Then
                odemeTipi = CStr(2048UL)
            ElseIf odemeTipi = Messages.lf() Then
                odemeTipi = CStr(8192UL)
            End If

            Dim odemeTutari As UInteger = 0
            ' "10.00" gives 1000. Case 4 computes its amount again from tutar in the same way.
            odemeTutari = CUInt(CDbl(tutar) * 100)
            ' The cases compare strings, so "08" or " 8" matches no code and returns afz.
            Select Case odemeTipi
                ' Type 8 first lists up to 24 applications with the 8 filter, the same query that
                ' programlama_yemekcekilistesi makes. A device error is turned into text through
                ' _hatakodlari, and an empty list returns afx before any payment is made.
                Case CStr(8UL)
                    Dim uygulamaSayisi As Byte = 24
                    Dim bulunan As Byte = 0
                    Dim uygulamalar As ApplicationInfo() = New ApplicationInfo(23) {}
                    Dim sonuc As UInteger
                    For i As Integer = 0 To uygulamalar.Length - 1
                        uygulamalar(i) = New ApplicationInfo()
                    Next
                    sonuc = DeviceLink.ExecuteCommand(CurrentInterface, uygulamaSayisi, bulunan, uygulamalar, CUShort(8))
                    If sonuc <> 0 Then
                        Return _hatakodlari(CStr(sonuc))
                    Else
                        If bulunan = 0 Then Return Messages.afx()
                        ' A positive tutar is sent in hundredths, like the other payment types.
                        If CDbl(tutar) > 0 Then odemeTutari = CUInt(CDbl(tutar) * 100)
                        Dim odemeler As PaymentItem() = New PaymentItem(0) {}
                        For i As Integer = 0 To odemeler.Length - 1
                            odemeler(i) = New PaymentItem()
                        Next
                        odemeler(0).typeOfPayment = 8UL
                        odemeler(0).subtypeOfPayment = 0UI
                        odemeler(0).payAmount = odemeTutari
                        ' This case always pays in Turkish lira, regardless of dovizKodu.
                        odemeler(0).payAmountCurrencyCode = CurrencyCode.CURRENCY_TL
                        ' bankaId must be a whole number from 0 to 65535.
                        odemeler(0).bankBkmId = CUShort(bankaId)
                        odemeler(0).numberOfinstallments = 0
                        Return RunPaymentLoop(odemeler, 1, bilgi1, bilgi2, bilgi3)
                    End If
                Case CStr(1UL), CStr(16UL), CStr(32UL), CStr(64UL), CStr(128UL), CStr(256UL), CStr(512UL), CStr(1024UL), CStr(2048UL), CStr(4096UL), CStr(8192UL)
                    Dim odemeler As PaymentItem() = New PaymentItem(0) {}
                    For i As Integer = 0 To odemeler.Length - 1
                        odemeler(i) = New PaymentItem()
                    Next
                    odemeler(0).typeOfPayment = CUInt(odemeTipi)
                    odemeler(0).subtypeOfPayment = 0UI
                    odemeler(0).payAmount = odemeTutari
                    ' Val reads the leading digits and gives 0 for empty or non-numeric text, so
                    ' this case accepts a currency code the other cases would reject with an
                    ' exception.
                    odemeler(0).payAmountCurrencyCode = CUShort(Val(dovizKodu))
                    Return RunPaymentLoop(odemeler, 1, bilgi1, bilgi2, bilgi3)
                ' Card payment. The application list is read into the shared sonuc field, and the
                ' payment goes ahead whatever that answer is.
                Case CStr(4UL)
                    Dim uygulamaSayisi As Byte = 0
                    Dim bulunan As Byte = 0
                    Dim uygulamalar As ApplicationInfo() = New ApplicationInfo(23) {}
                    Mitatec.sonuc = DeviceLink.ExecuteCommand(CurrentInterface, uygulamaSayisi, bulunan, uygulamalar, CByte(24))
                    Dim odemeler As PaymentItem() = New PaymentItem(0) {}
                    For i As Integer = 0 To odemeler.Length - 1
                        odemeler(i) = New PaymentItem()
                    Next
                    ' A currency code of "0" means Turkish lira. Empty or non-numeric text makes
                    ' CDbl throw.
                    If CDbl(dovizKodu) = 0 Then dovizKodu = CStr(CurrencyCode.CURRENCY_TL)
                    ' The comparisons are between strings. "0" and "1" give subtype 1. Any text
                    ' sorting after "1", such as "2" or "12", gives subtype 2. Text like "05" or
                    ' an empty string leaves the subtype at its default.
                    Select Case taksit
                        Case CStr(0)
                            odemeler(0).subtypeOfPayment = 1UI
                        Case CStr(1)
                            odemeler(0).subtypeOfPayment = 1UI
                        Case Is > CStr(1)
                            odemeler(0).subtypeOfPayment = 2UI
                    End Select
                    odemeler(0).typeOfPayment = 4UL
                    odemeler(0).payAmount = CUInt(CDbl(tutar) * 100)
                    odemeler(0).payAmountBonus = 0UI
                    odemeler(0).payAmountCurrencyCode = CUShort(dovizKodu)
                    odemeler(0).bankBkmId = CUShort(bankaId)
                    ' taksit must be a whole number that fits a UShort.
                    odemeler(0).numberOfinstallments = CUShort(CUInt(taksit))
                    odemeler(0).transactionFlag = 0UI
                    ' rawDataLen is taken from the encoded byte count, so the two must be updated
                    ' together.
                    odemeler(0).rawData = Encoding.Default.GetBytes(Messages.afy())
                    odemeler(0).rawDataLen = CUShort(odemeler(0).rawData.Length)
                    Return RunPaymentLoop(odemeler, 1, bilgi1, bilgi2, bilgi3)
                Case Else
                    Return Messages.afz()
            End Select
            ' Every case returns, so this is not reached.
            Return Messages.xn()
        End Function

        ''' <summary>
        ''' Reads device parameter 14675284 into a 100-byte buffer. The hex text of the received
        ''' bytes is parsed as a whole number of hundredths and divided by 100. If ToHexString gives
        ''' "000000015000", the result is "150".
        ''' </summary>
        Public Overrides Function programlama_fislimit() As String
            Dim veri As Byte() = New Byte(99) {}
            Dim uzunluk As Short = 0
            DeviceCommands.QueryDeviceStatus(CurrentInterface, 14675284, veri, CShort(veri.Length), uzunluk)
            Return CStr(CInt(ToHexString(veri, uzunluk)) / 100)
        End Function

        Public Overrides Function programlama_fislimityaz(ByVal tutar As String) As String
            ' The inverse of the read: "150" becomes "15000", is padded to 12 digits
            ' "000000015000", and is packed into the 6-byte buffer at two characters per byte.
            Dim deger As String = CStr(CDbl(tutar) * 100)
            Dim veri As Byte() = New Byte(5) {}
            ParseHexToBuffer(deger.PadLeft(12, "0"c), veri, 6)
            Dim uzunluk As Short = 6
            ' Writes to the same parameter id that programlama_fislimit reads.
            Mitatec.sonuc = DeviceCommands.QueryDeviceStatus(CurrentInterface, 14675284UI, veri, CUShort(uzunluk))
            Return _hatakodlari(Mitatec.sonuc)
        End Function

        ''' <summary>
        ''' Lists the bank applications. A device error gives aga, and an empty list gives agb.
        ''' Otherwise the text starts with the zero result code, followed by, for each application,
        ''' wo, its id, wp, and its name decoded with the encoding named by agc, with agd removed.
        ''' </summary>
        Public Overrides Function programlama_bankalistesi() As String
            Dim uygulamaSayisi As Byte = 0
            Dim bulunan As Byte = 0
            Dim uygulamalar As ApplicationInfo() = New ApplicationInfo(23) {}
            Dim sonuc As UInteger = DeviceLink.ExecuteCommand(CurrentInterface, uygulamaSayisi, bulunan, uygulamalar, CByte(24))
            If sonuc <> 0 Then
                Mitatec.sonuc = Messages.aga()
            ElseIf bulunan = 0 Then
                Mitatec.sonuc = Messages.agb()
            Else
                Mitatec.sonuc = CStr(sonuc)
                For i As Integer = 0 To bulunan - 1
                    Mitatec.sonuc = Mitatec.sonuc & Messages.wo() & uygulamalar(i).u16AppId.ToString() & Messages.wp() & Replace(Encoding.GetEncoding(Messages.agc()).GetString(uygulamalar(i).name), Messages.agd(), Messages.xn())
                Next
            End If
            Return Mitatec.sonuc
        End Function

        ''' <summary>
        ''' Lists the applications returned by the 8 filter in the same format as
        ''' programlama_bankalistesi, and returns the shared sonuc field.
        ''' </summary>
        Public Overrides Function programlama_yemekcekilistesi() As String
            Dim uygulamaSayisi As Byte = 24
            Dim bulunan As Byte = 0
            Dim uygulamalar As ApplicationInfo() = New ApplicationInfo(23) {}
            Dim sonuc As UInteger
            For i As Integer = 0 To uygulamalar.Length - 1
                uygulamalar(i) = New ApplicationInfo()
            Next
            sonuc = DeviceLink.ExecuteCommand(CurrentInterface, uygulamaSayisi, bulunan, uygulamalar, CUShort(8))
            ' On failure nothing is assigned, so the previous Mitatec.sonuc is returned.
            ' With no applications a message box is shown, and the previous value is returned as
            ' well.
            If sonuc <> 0 Then
            ElseIf bulunan = 0 Then
                MessageBox.Show(Messages.afx(), Messages.km(), MessageBoxButtons.OK)
            Else
                Mitatec.sonuc = CStr(sonuc)
                For i As Integer = 0 To bulunan - 1
                    Mitatec.sonuc = Mitatec.sonuc & Messages.wo() & uygulamalar(i).u16AppId.ToString() & Messages.wp() & Replace(Encoding.GetEncoding(Messages.agc()).GetString(uygulamalar(i).name), Messages.agd(), Messages.xn())
                Next
            End If
            Return Mitatec.sonuc
        End Function

        ''' <summary>
        ''' Reads up to twelve tax records but returns only the first eight rates, joined by wp.
        ''' Rates arrive in hundredths, so 1800 is shown as 18. The device's answer and count are
        ''' not checked.
        ''' </summary>
        Public Overrides Function programlama_kdvlistesi() As String
            Dim oranlar As TaxRateRecord() = New TaxRateRecord(11) {}
            Dim adet As Integer = 0
            Dim toplam As Integer = 0
            DeviceLink.ExecuteCommand(CurrentInterface, adet, toplam, oranlar, 8)
            Return CStr(oranlar(0).taxRate / 100) & Messages.wp() & CStr(oranlar(1).taxRate / 100) & Messages.wp() & CStr(oranlar(2).taxRate / 100) & Messages.wp() & CStr(oranlar(3).taxRate / 100) & Messages.wp() & CStr(oranlar(4).taxRate / 100) & Messages.wp() & CStr(oranlar(5).taxRate / 100) & Messages.wp() & CStr(oranlar(6).taxRate / 100) & Messages.wp() & CStr(oranlar(7).taxRate / 100)
        End Function

        ''' <summary>
        ''' Reads the tax table and up to twelve departments, then rebuilds the shared deps array
        ''' from them. Each department's rate is looked up through its tax index. It returns rows of
        ''' tax index, rate, name, limit and voucher flag, each row ended by wo. Any exception, such
        ''' as a tax index outside the table, returns the exception message instead.
        ''' </summary>
        Public Overrides Function programlama_departmanlistesi() As String
            Dim sonuc As String
            Dim oranlar As TaxRateRecord() = New TaxRateRecord(11) {}
            Dim bolumler As ProductItem() = New ProductItem(11) {}
            Dim bolumAdedi As Integer = 0
            Dim bolumToplam As Integer = 0
            Dim oranAdedi As Integer = 0
            Dim oranToplam As Integer = 0
            DeviceLink.ExecuteCommand(CurrentInterface, oranAdedi, oranToplam, oranlar, 8)
            DeviceLink.ExecuteCommand(CurrentInterface, bolumAdedi, bolumToplam, bolumler, 12)
            Dim liste As String = Messages.xn()
            Try
                ' ReDim without Preserve drops the earlier departments. A count of 0 gives an
                ' empty array, after which every sale returns afv. If an exception occurs partway,
                ' deps keeps the entries filled so far.
                ReDim Mitatec.deps(bolumAdedi - 1)
                For i As Integer = 0 To bolumAdedi - 1
                    Mitatec.deps(i).kdvid = bolumler(i).u8TaxIndex
                    ' CInt rounds half to even, so a rate of 850 is stored as 8, 950 as 10 and
                    ' 1850 as 18. evrak_satirsatiskdv matches its id argument against this rounded
                    ' whole number.
                    Mitatec.deps(i).kdvorani = CInt(oranlar(bolumler(i).u8TaxIndex).taxRate / 100)
                    Mitatec.deps(i).isim = bolumler(i).szDeptName.ToString()
                    Mitatec.deps(i).limit = bolumler(i).u64Limit
                    Mitatec.deps(i).yemek = bolumler(i).bLuchVoucher <> 0
                    liste = liste & CStr(Mitatec.deps(i).kdvid) & Messages.wp() & CStr(Mitatec.deps(i).kdvorani) & Messages.wp() & Mitatec.deps(i).isim & Messages.wp() & CStr(Mitatec.deps(i).limit) & Messages.wp() & CStr(Mitatec.deps(i).yemek) & Messages.wo()
                Next
                sonuc = liste
            Catch ex As Exception
                sonuc = ex.Message
            End Try
            Return sonuc
        End Function

        ''' <summary>
        ''' Writes twelve departments to the device, using the supervisor password from shared
        ''' state.
        ''' </summary>
        Public Overrides Function programlama_departmanyaz(ByVal veri As String) As String
            Dim bolumler As ProductItem() = New ProductItem(11) {}
            Dim satirlar As String()
            For j As Integer = 0 To bolumler.Length - 1
                bolumler(j) = New ProductItem()
            Next
            ' Exactly twelve rows separated by "~" are needed, each with fields separated by "|".
            ' Fewer rows or fields throw an IndexOutOfRangeException before anything is sent.
            ' Field 1, where the listing puts the rate, is not read, because the rate comes from
            ' the tax index.
            satirlar = veri.Split("~"c)
            For i As Integer = 0 To bolumler.Length - 1
                Dim satir As String = satirlar(i)
                Dim alanlar As String() = satir.Split("|"c)
                bolumler(i).u8TaxIndex = CByte(alanlar(0))
                bolumler(i).szDeptName = alanlar(2)
                bolumler(i).u64Limit = CULng(alanlar(3))
                bolumler(i).bLuchVoucher = CByte(alanlar(4))
            Next
            ' jl ends the loop as success. age runs rapor_z (report type 2) and writes
            ' again, with no attempt limit. Any other answer ends the loop.
            While True
                Mitatec.sonuc = _hatakodlari(CStr(DeviceLink.ExecuteCommand(CurrentInterface, bolumler, CByte(12), Mitatec.yoneticisifre)))
                If Mitatec.sonuc = Messages.jl() Then
                    Exit While
                ElseIf Mitatec.sonuc = Messages.age() Then
                    rapor_z()
                Else
                    _hatakodlari(Mitatec.sonuc)
                    Exit While
                End If
            End While
            Return Mitatec.sonuc
        End Function
    End Class
End Namespace
