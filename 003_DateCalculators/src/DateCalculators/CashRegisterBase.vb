Namespace DateCalculators
    Public MustInherit Class CashRegisterBase
        Public MustOverride Function yazarkasabagla(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String) As String
        Public MustOverride Function yazarkasakapat(szMerchName1 As String) As String
        Public MustOverride Function yazarkasabilgial() As String
        Public MustOverride Function _hatakodlari(MerchantPass As String) As String
        Public MustOverride Function cekmeceac() As String
        Public MustOverride Function getzno() As String
        Public MustOverride Function getfisno() As String
        Public MustOverride Function fiskopyasi(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String) As String
        Public MustOverride Function kasiyerlogin(szMerchName1 As String, szMerchName2 As String) As String
        Public MustOverride Function kasiyerlogout() As String
        Public MustOverride Function okcmesaj(CardNumber As String) As String
        Public MustOverride Function okcmesaj_persampos() As String
        Public MustOverride Function tip_fis() As String
        Public MustOverride Function tip_irsaliye(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String) As String
        Public MustOverride Function tip_fatura(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String) As String
        Public MustOverride Function tip_efatura(ISO As String, FullPartial As String, Description As String, b24Hex As String, VATRate As String) As String
        Public MustOverride Function tip_earsiv(ISO As String, FullPartial As String, Description As String, b24Hex As String, VATRate As String) As String
        Public MustOverride Function tip_avansmakbuzu(ISO As String, FullPartial As String, Description As String) As String
        Public MustOverride Function tip_otopark(ISO As String, FullPartial As String) As String
        Public MustOverride Function tip_giderpusulasi() As String
        Public MustOverride Function tip_kasagiris(MerchantPass As String) As String
        Public MustOverride Function tip_kasacikis(LogoName As String) As String
        Public MustOverride Function tip_yemekfisi() As String
        Public MustOverride Function tip_kurumfaturatahsilat(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String) As String
        Public MustOverride Function evrak_aratoplam() As String
        Public MustOverride Function evrak_satiriptal(TranDesc As String) As String
        Public MustOverride Function evrak_belgeiptal() As String
        Public MustOverride Function evrak_belgeodemekontrol() As String
        Public MustOverride Function evrak_belgekapat() As String
        Public MustOverride Function evrak_satirsatis(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String, VATOffice As String, VATNumber As String, MersisNo As String) As String
        Public MustOverride Function evrak_sepetyazdir() As String
        Public MustOverride Function evrak_satirsatiskdv(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String, VATOffice As String) As String
        Public MustOverride Function indirim_satir_yuzde(Str1 As String, Str2 As String) As String
        Public MustOverride Function indirim_satir_tutar(Str1 As String, Str2 As String) As String
        Public MustOverride Function indirim_tutar(NetworkInterface As String) As String
        Public MustOverride Function indirim_yuzde(MerchantPass As String) As String
        Public MustOverride Function rapor_x() As String
        Public MustOverride Function rapor_z() As String
        Public MustOverride Function rapor_gunsonu(PortName As String) As String
        Public MustOverride Function rapor_ekubelgeokumadonemsel(Str1 As String, Str2 As String, Str3 As String) As String
        Public MustOverride Function rapor_ekubelgeokumazno(Str1 As String, Str2 As String, Str3 As String, Str4 As String, Str5 As String) As String
        Public MustOverride Function rapor_ekubelgeokumafisno(Str1 As String, Str2 As String, Str3 As String) As String
        Public MustOverride Function rapor_malibellekraporutarih(Str1 As String, Str2 As String) As String
        Public MustOverride Function rapor_malibellekraporuz(Str1 As String, Str2 As String) As String
        Public MustOverride Function rapor_ekudetay() As String
        Public MustOverride Function odeme(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATRate As String, VATOffice As String, VATNumber As String) As String
        Public MustOverride Function odeme_nakit(Amount As String, DisplayName As String, Description As String, Attribute1 As String, Attribute2 As String) As String
        Public MustOverride Function odeme_kredi(Amount As String, DisplayName As String, Description As String, FileType As String, ImagePath As String, Attribute1 As String, Attribute2 As String) As String
        Public MustOverride Function odeme_puan(Amount As String, DisplayName As String, Description As String, FileType As String, ImagePath As String) As String
        Public MustOverride Function odeme_yemekceki(Amount As String, DisplayName As String, Description As String, FileType As String, ImagePath As String, Url As String) As String
        Public MustOverride Function odeme_mobil(FileType As String, ImagePath As String, Attribute1 As String, Attribute2 As String, Attribute3 As String) As String
        Public MustOverride Function odeme_giderpusulasi(FileType As String, ImagePath As String, paramString As String, selectCode As String, ValLen As String) As String
        Public MustOverride Function odeme_ikram(ReceiptText As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function odeme_odemesiz(TranAmount As String, TranDate As String, TranInfos As String, ProductInfos As String, Stan As String) As String
        Public MustOverride Function odeme_kapora(paramString1 As String, paramString2 As String, paramString3 As String, paramString4 As String, paramString5 As String) As String
        Public MustOverride Function odeme_bankatransferi(ModelName As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function odeme_carihesap(OperationType As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function odeme_hediyeceki(ExtLineData As String, Attribute1 As String, Attribute2 As String, Attribute3 As String, Attribute4 As String) As String
        Public MustOverride Function odeme_iptal(paramString As String) As String
        Public MustOverride Function programlama_fislimityaz(ApplicationData As String) As String
        Public MustOverride Function programlama_fislimit() As String
        Public MustOverride Function programlama_fisbaslik() As String
        Public MustOverride Function programlama_fisbaslikyaz(szMerchName1 As String, szMerchName2 As String, szMerchAddr1 As String, szMerchAddr2 As String, szMerchAddr3 As String, VATOffice As String, VATNumber As String, MersisNo As String, TicariSicilNo As String, WebAddress As String) As String
        Public MustOverride Function programlama_bankalistesi() As String
        Public MustOverride Function programlama_yemekcekilistesi() As String
        Public MustOverride Function programlama_kdvlistesi() As String
        Public MustOverride Function programlama_departmanlistesi() As String
        Public MustOverride Function programlama_departmanyaz(paramString As String) As String
        Public MustOverride Function programlama_doviz(ModelName As String) As String
        Public MustOverride Function programlama_dovizyaz(ISO As String, FullPartial As String, Description As String, b24Hex As String) As String
    End Class
End Namespace
