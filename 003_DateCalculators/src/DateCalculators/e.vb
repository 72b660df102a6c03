Namespace DateCalculators
    Partial Public Class CashRegisterClient
        Inherits OKC

        Dim CurrentInterface As UInteger

        Public Overrides Function programlama_fisbaslik() As String
            Dim MerchantInfo As New App.Currency.MerchantInfo
            Dim flags As UInt16 = 0
            DeviceLink.ExecuteCommand(CurrentInterface, &HFF, MerchantInfo, flags, 10000)
            evrak_belgekapat()
            Return MerchantInfo.szMerchName1 + Localization.Messages.wp() + MerchantInfo.szMerchName2 + Localization.Messages.wp() + MerchantInfo.szMerchAddr1 + Localization.Messages.wp() + MerchantInfo.szMerchAddr2 + Localization.Messages.wp() + MerchantInfo.szMerchAddr3 + Localization.Messages.wp() + MerchantInfo.VATOffice + Localization.Messages.wp() + MerchantInfo.VATNumber + Localization.Messages.wp() + MerchantInfo.MersisNo + Localization.Messages.wp() + MerchantInfo.TicariSicilNo + Localization.Messages.wp() + MerchantInfo.WebAddress
        End Function

        Public Overrides Function programlama_fisbaslikyaz(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATOffice As String, VATNumber As String, MersisNo As String, TicariSicilNo As String, WebAddress As String) As String
            Dim MerchantInfo As New App.Currency.MerchantInfo
            Dim flags As UInt16 = 0
            Dim flags2 As UInt16 = 0
            MerchantInfo.szMerchName1 = szMerchName1
            MerchantInfo.szMerchName2 = szMerchName2
            MerchantInfo.szMerchAddr1 = szMerchAddr1
            MerchantInfo.szMerchAddr2 = szMerchAddr2
            MerchantInfo.szMerchAddr3 = szMerchAddr3
            MerchantInfo.VATNumber = VATNumber
            MerchantInfo.VATOffice = VATOffice
            MerchantInfo.MersisNo = MersisNo
            MerchantInfo.WebAddress = WebAddress
            MerchantInfo.TicariSicilNo = TicariSicilNo
            Mitatec.sonuc = _hatakodlari(CStr(DeviceLink.ExecuteCommand(CurrentInterface, Mitatec.yoneticisifre, flags, flags2, MerchantInfo, 100000)))
            Return Mitatec.sonuc
        End Function

        Public Overrides Function cekmeceac() As String
            Return CStr(DeviceCommands.QueryDiscountTotals(CurrentInterface))
        End Function

    End Class

    Public MustInherit Class CashRegisterBase
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String) As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String) As String
        Public MustOverride Function WriteMerchantInfo() As String
        Public MustOverride Function ReadStatus(MerchantPass As String) As String
        Public MustOverride Function ReadStatus() As String
        Public MustOverride Function QueryDeviceInfo() As String
        Public MustOverride Function QueryReceiptStatus() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String) As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String) As String
        Public MustOverride Function PrintReceiptLine() As String
        Public MustOverride Function QueryDeviceInfo(CardNumber As String) As String
        Public MustOverride Function PrintTotals() As String
        Public MustOverride Function OpenDrawer() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String) As String
        Public MustOverride Function ReadStatus(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String) As String
        Public MustOverride Function QueryDeviceInfo(ISO As String, FullPartial As String, Description As String, b24Hex As String, VATRate As String) As String
        Public MustOverride Function QueryReceiptStatus(ISO As String, FullPartial As String, Description As String, b24Hex As String, VATRate As String) As String
        Public MustOverride Function ReadStatus(ISO As String, FullPartial As String, Description As String) As String
        Public MustOverride Function ReadStatus(ISO As String, FullPartial As String) As String
        Public MustOverride Function CancelReceipt() As String
        Public MustOverride Function QueryReceiptStatus(MerchantPass As String) As String
        Public MustOverride Function PrintReceiptLine(LogoName As String) As String
        Public MustOverride Function ReportZ() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String) As String
        Public MustOverride Function PrintFreeText() As String
        Public MustOverride Function PrintTotals(TranDesc As String) As String
        Public MustOverride Function SetDateTime() As String
        Public MustOverride Function ReadSerialNumber() As String
        Public MustOverride Function CompleteOperation() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String, VATOffice As String, VATNumber As String, MersisNo As String) As String
        Public MustOverride Function GetTaxRates() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String, VATOffice As String) As String
        Public MustOverride Function QueryDeviceInfo(Str1 As String, Str2 As String) As String
        Public MustOverride Function QueryReceiptStatus(Str1 As String, Str2 As String) As String
        Public MustOverride Function OpenDrawer(NetworkInterface As String) As String
        Public MustOverride Function CancelReceipt(MerchantPass As String) As String
        Public MustOverride Function GetLastError() As String
        Public MustOverride Function ReadHeaderLine() As String
        Public MustOverride Function ReportZ(PortName As String) As String
        Public MustOverride Function QueryDeviceInfo(Str1 As String, Str2 As String, Str3 As String) As String
        Public MustOverride Function PrintReceiptLine(Str1 As String, Str2 As String, Str3 As String, Str4 As String, Str5 As String) As String
        Public MustOverride Function QueryReceiptStatus(Str1 As String, Str2 As String, Str3 As String) As String
        Public MustOverride Function PrintReceiptLine(Str1 As String, Str2 As String) As String
        Public MustOverride Function PrintTotals(Str1 As String, Str2 As String) As String
        Public MustOverride Function ReadPaymentStatus() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String, VATOffice As String, VATNumber As String) As String
        Public MustOverride Function PrintTotals(Amount As String, DisplayName As String, Description As String, Attribute1 As String, Attribute2 As String) As String
        Public MustOverride Function ReadStatus(Amount As String, DisplayName As String, Description As String, FileType As String, ImagePath As String, Attribute1 As String, Attribute2 As String) As String
        Public MustOverride Function OpenDrawer(Amount As String, DisplayName As String, Description As String, FileType As String, ImagePath As String) As String
        Public MustOverride Function ReadStatus(Amount As String, DisplayName As String, Description As String, FileType As String, ImagePath As String, Url As String) As String
        Public MustOverride Function CancelReceipt(FileType As String, ImagePath As String, Attribute1 As String, Attribute2 As String, Attribute3 As String) As String
        Public MustOverride Function ReportZ(FileType As String, ImagePath As String, paramString As String, selectCode As String, ValLen As String) As String
        Public MustOverride Function PrintFreeText(ReceiptText As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function SetDateTime(TranAmount As String, TranDate As String, TranInfos As String, ProductInfos As String, Stan As String) As String
        Public MustOverride Function ReadSerialNumber(paramString1 As String, paramString2 As String, paramString3 As String, paramString4 As String, paramString5 As String) As String
        Public MustOverride Function CompleteOperation(ModelName As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function GetTaxRates(OperationType As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function GetLastError(ExtLineData As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function PrintFreeText(paramString As String) As String
        Public MustOverride Function SetDateTime(ApplicationData As String) As String
        Public MustOverride Function ReadVersion() As String
        Public MustOverride Function GetMerchantInfo() As String
        Public MustOverride Function WriteMerchantInfo(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATOffice As String, VATNumber As String, MersisNo As String, TicariSicilNo As String, WebAddress As String) As String
        Public MustOverride Function QueryTerminalInfo() As String
        Public MustOverride Function QueryCounters() As String
        Public MustOverride Function ReadXReport() As String
        Public MustOverride Function ReadFiscalNumber() As String
        Public MustOverride Function ReadSerialNumber(paramString As String) As String
        Public MustOverride Function CompleteOperation(ModelName As String) As String
        Public MustOverride Function ReadStatus(ISO As String, FullPartial As String, Description As String, b24Hex As String) As String
    End Class
End Namespace
