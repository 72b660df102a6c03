Namespace DateCalculators
    ''' <summary>
    ''' Every member is MustOverride, so this class cannot be created on its own and any concrete
    ''' subclass must give a body to each one. Every argument and every result is a String, so
    ''' amounts, counts, indexes and dates cross this boundary as text, and each implementation does
    ''' its own conversion.
    ''' </summary>
    Public MustInherit Class CashRegisterBase
        ''' <summary>
        ''' Takes the five connection values in one call. CashRegisterClient.HandleDeviceResult
        ''' calls a method of this name with Mitatec.okcbaglanti_tip, okcbaglanti_adres,
        ''' okcbaglanti_serino, sepetsatis and yoneticisifre, in that order.
        ''' </summary>
        Public MustOverride Function yazarkasabagla(tip As String, adres As String, serino As String, sepet As String, zsifre As String) As String
        Public MustOverride Function yazarkasakapat(serino As String) As String
        Public MustOverride Function yazarkasabilgial() As String
        ''' <summary>
        ''' In CashRegisterClient, the override of this name turns the text "0" into Messages.jl()
        ''' and returns any other text unchanged. Other methods there compare their results against
        ''' Messages.jl().
        ''' </summary>
        Public MustOverride Function _hatakodlari(hata As String) As String
        ''' <summary>
        ''' CashRegisterClient's override returns the result of DeviceCommands.QueryDiscountTotals
        ''' as text.
        ''' </summary>
        Public MustOverride Function cekmeceac() As String
        Public MustOverride Function getzno() As String
        Public MustOverride Function getfisno() As String
        Public MustOverride Function fiskopyasi(zno As String, fisno As String, ekuno As String) As String
        Public MustOverride Function kasiyerlogin(kod As String, sifre As String) As String
        Public MustOverride Function kasiyerlogout() As String
        ''' <summary>
        ''' In CashRegisterClient, RunPaymentLoop calls this once for each nonempty text and then
        ''' calls okcmesaj_persampos, which takes no text and sends a fixed message.
        ''' </summary>
        Public MustOverride Function okcmesaj(mesaj As String) As String
        Public MustOverride Function okcmesaj_persampos() As String
        ''' <summary>
        ''' The tip_ members take only the fields of their own document type. In CashRegisterClient,
        ''' tip_kasagiris and tip_kasacikis multiply the amount text by 100 before CInt. For
        ''' example, "12.5" gives 1250 when the current culture reads the point as the decimal
        ''' separator.
        ''' </summary>
        Public MustOverride Function tip_fis() As String
        Public MustOverride Function tip_irsaliye(vdtcno As String, seri As String, sirano As String, tarih As String) As String
        Public MustOverride Function tip_fatura(vdtcno As String, seri As String, sirano As String, tarih As String, doviz As String) As String
        Public MustOverride Function tip_efatura(vdtcno As String, seri As String, sirano As String, tarih As String, doviz As String) As String
        Public MustOverride Function tip_earsiv(vdtcno As String, seri As String, sirano As String, tarih As String, doviz As String) As String
        Public MustOverride Function tip_avansmakbuzu(isim As String, vdtcno As String, tutar As String) As String
        Public MustOverride Function tip_otopark(plaka As String, tarih As String) As String
        Public MustOverride Function tip_giderpusulasi() As String
        Public MustOverride Function tip_kasagiris(tutar As String) As String
        Public MustOverride Function tip_kasacikis(tutar As String) As String
        Public MustOverride Function tip_yemekfisi() As String
        Public MustOverride Function tip_kurumfaturatahsilat(aboneno As String, faturano As String, tarih As String, tutar As String, firmaunvan As String, komisyon As String) As String
        ''' <summary>
        ''' CashRegisterClient.programlama_fisbaslik calls evrak_belgekapat right after it reads the
        ''' header fields.
        ''' </summary>
        Public MustOverride Function evrak_aratoplam() As String
        Public MustOverride Function evrak_satiriptal(satir As String) As String
        Public MustOverride Function evrak_belgeiptal() As String
        Public MustOverride Function evrak_belgeodemekontrol() As String
        Public MustOverride Function evrak_belgekapat() As String
        ''' <summary>
        ''' One of two line-sale variants. This one takes a departman and two discount fields.
        ''' evrak_satirsatiskdv takes kdv instead of departman and has no discount fields.
        ''' </summary>
        Public MustOverride Function evrak_satirsatis(isim As String, barkod As String, miktar As String, departman As String, tutar As String, tartilabilir As String, indirimtipi As String, indirimmiktar As String, doviz As String) As String
        Public MustOverride Function evrak_sepetyazdir() As String
        Public MustOverride Function evrak_satirsatiskdv(isim As String, barkod As String, miktar As String, kdv As String, tutar As String, tartilabilir As String, doviz As String) As String
        ''' <summary>
        ''' The two indirim_satir_ members take satirno to pick a single line. indirim_tutar and
        ''' indirim_yuzde take fiyat_oran alone.
        ''' </summary>
        Public MustOverride Function indirim_satir_yuzde(fiyat_oran As String, satirno As String) As String
        Public MustOverride Function indirim_satir_tutar(fiyat_oran As String, satirno As String) As String
        Public MustOverride Function indirim_tutar(fiyat_oran As String) As String
        Public MustOverride Function indirim_yuzde(fiyat_oran As String) As String
        Public MustOverride Function rapor_x() As String
        Public MustOverride Function rapor_z() As String
        Public MustOverride Function rapor_gunsonu(banka As String) As String
        Public MustOverride Function rapor_ekubelgeokumadonemsel(baslangic As String, bitis As String, ekuno As String) As String
        ''' <summary>
        ''' Takes two ranges, baslangicz to bitisz and baslangicfis to bitisfis, plus ekuno.
        ''' rapor_ekubelgeokumafisno takes single values instead.
        ''' </summary>
        Public MustOverride Function rapor_ekubelgeokumazno(baslangicz As String, bitisz As String, baslangicfis As String, bitisfis As String, ekuno As String) As String
        Public MustOverride Function rapor_ekubelgeokumafisno(fisno As String, zno As String, ekuno As String) As String
        Public MustOverride Function rapor_malibellekraporutarih(baslangic As String, bitis As String) As String
        Public MustOverride Function rapor_malibellekraporuz(baslangic As String, bitis As String) As String
        Public MustOverride Function rapor_ekudetay() As String
        ''' <summary>
        ''' The argument order is odemetipi, taksit, banka_firma_id, tutar, doviz. The odeme_
        ''' wrappers take tutar first, so in CashRegisterClient each wrapper moves tutar to fourth
        ''' place. They pass "0" for taksit and banka_firma_id unless they take those values from
        ''' their caller.
        ''' </summary>
        Public MustOverride Function odeme(odemetipi As String, taksit As String, banka_firma_id As String, tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_nakit(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_kredi(tutar As String, taksit As String, bankaid As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_puan(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_yemekceki(tutar As String, firmaid As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_mobil(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_giderpusulasi(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_ikram(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_odemesiz(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_kapora(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_bankatransferi(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_carihesap(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Public MustOverride Function odeme_hediyeceki(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        ''' <summary>
        ''' CashRegisterClient converts id with CUShort, so the text must be a number from 0 to
        ''' 65535.
        ''' </summary>
        Public MustOverride Function odeme_iptal(id As String) As String
        Public MustOverride Function programlama_fislimityaz(tutar As String) As String
        Public MustOverride Function programlama_fislimit() As String
        Public MustOverride Function programlama_fisbaslik() As String
        ''' <summary>
        ''' The ten parameters come in the same order as the fields that
        ''' CashRegisterClient.programlama_fisbaslik joins with Messages.wp(). A split result can
        ''' therefore be passed back field for field.
        ''' </summary>
        Public MustOverride Function programlama_fisbaslikyaz(isim1 As String, isim2 As String, adres1 As String, adres2 As String, adres3 As String, vdaire As String, vno As String, mersis As String, sicil As String, web As String) As String
        Public MustOverride Function programlama_bankalistesi() As String
        Public MustOverride Function programlama_yemekcekilistesi() As String
        Public MustOverride Function programlama_kdvlistesi() As String
        Public MustOverride Function programlama_departmanlistesi() As String
        Public MustOverride Function programlama_departmanyaz(departmanlar As String) As String
        Public MustOverride Function programlama_doviz(profil As String) As String
        ''' <summary>
        ''' Takes a profil together with three rate texts, one per named currency. programlama_doviz
        ''' takes only the profil and reads the rates back.
        ''' </summary>
        Public MustOverride Function programlama_dovizyaz(profil As String, usd As String, eur As String, gbp As String) As String
    End Class
End Namespace
