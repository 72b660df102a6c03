Namespace DateCalculators
    Partial Public Class CashRegisterClient
        Inherits OKC

        ''' <summary>
        ''' Dim at class level makes this a Private field. It is shared by every part of
        ''' CashRegisterClient, and every device command there passes it as the first argument, so
        ''' all commands go to this one interface.
        ''' </summary>
        Dim CurrentInterface As UInteger

        ''' <summary>
        ''' Reads the merchant record with a 10-second wait, then calls evrak_belgekapat. It then
        ''' joins the ten fields with Messages.wp() in the same parameter order that
        ''' programlama_fisbaslikyaz takes.
        ''' </summary>
        Public Overrides Function programlama_fisbaslik() As String
            Dim MerchantInfo As New App.Currency.MerchantInfo
            Dim flags As UInt16 = 0
            DeviceLink.ExecuteCommand(CurrentInterface, &HFF, MerchantInfo, flags, 10000)
            evrak_belgekapat()
            Return MerchantInfo.szMerchName1 + Localization.Messages.wp() + MerchantInfo.szMerchName2 + Localization.Messages.wp() + MerchantInfo.szMerchAddr1 + Localization.Messages.wp() + MerchantInfo.szMerchAddr2 + Localization.Messages.wp() + MerchantInfo.szMerchAddr3 + Localization.Messages.wp() + MerchantInfo.VATOffice + Localization.Messages.wp() + MerchantInfo.VATNumber + Localization.Messages.wp() + MerchantInfo.MersisNo + Localization.Messages.wp() + MerchantInfo.TicariSicilNo + Localization.Messages.wp() + MerchantInfo.WebAddress
        End Function

        ''' <summary>
        ''' Writes all ten fields in one command, using Mitatec.yoneticisifre and a 100-second wait.
        ''' The result goes through _hatakodlari, so 0 comes back as Messages.jl(), and it is also
        ''' kept in Mitatec.sonuc.
        ''' </summary>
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

        ''' <summary>
        ''' The status is returned as plain text without passing through _hatakodlari, so a success
        ''' here is not turned into Messages.jl().
        ''' </summary>
        Public Overrides Function cekmeceac() As String
            Return CStr(DeviceCommands.QueryDiscountTotals(CurrentInterface))
        End Function

    End Class
End Namespace
