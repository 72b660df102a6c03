' Drives a fiscal payment device through the POSCommunication library for the OKC base class. The
' caller connects, starts a document with one of the tip_ methods, adds lines and payments, and
' then sends it with evrak_sepetyazdir. The open document is held in the sepet basket field: the
' tip_ methods replace it, evrak_satirsatis and odeme fill it, and sepetgonder serializes it with
' Newtonsoft.Json for sendBasket. Replies arrive asynchronously: _deviceStateCallback sets the
' shared cihazbagli flag, and _serialInCallback parses receipt JSON into belgebilgisi and writes a
' result string into odemesonuc, which evrak_sepetyazdir polls. Amounts cross the library boundary
' as hundredths and quantities as thousandths, and operations this class does not carry out answer
' with the fixed text "YOK".
Imports Newtonsoft.Json
Imports IntegrationHub
Imports TokenDLL
Imports System.Runtime.InteropServices

''' <summary>
''' Public methods return a String status: "0" on success, a Turkish message when a step is refused,
''' or "YOK". Most of them first check cihazbagli and refuse with the connection-required message
''' when it is False.
''' </summary>
Public Class OKC_Token
    Inherits OKC


    ''' <summary>
    ''' Connection object obtained from POSCommunication.getInstance in yazarkasabagla; the device
    ''' calls in this class go through it, so they need a prior connect.
    ''' </summary>
    Public communication As POSCommunication


    ''' <summary>
    ''' Basket for the document in progress, replaced by each tip_ method and set to Nothing by
    ''' _serialInCallback after some successful receipts; Nothing means no document is open.
    ''' </summary>
    Dim sepet As TokenDLL.Basket
    Dim musteri As TokenDLL.CustomerInfo
    Dim bilgifisibilgi As TokenDLL.InfoReceiptInfo
    Dim belgebilgisi As TokenDLL.ReceiptInfo
    ''' <summary>
    ''' Result text written by _serialInCallback on the library's thread and polled by
    ''' evrak_sepetyazdir; an empty string means no reply has arrived yet.
    ''' </summary>
    Dim odemesonuc As String = ""
    Dim okcseri As String
    ''' <summary>
    ''' Model label set by yazarkasabilgial; evrak_belgeiptal and odeme_iptal branch on it, so
    ''' yazarkasabilgial has to run first for them to take the 300TR path.
    ''' </summary>
    Dim okcmodel As String
    ''' <summary>
    ''' Shared, so there is one flag for all instances; it is written from the task started in
    ''' _deviceStateCallback and read by the wait loop in yazarkasabagla.
    ''' </summary>
    Public Shared cihazbagli As Boolean

    Public Sub New()
        communication = communication
    End Sub


    ''' <summary>
    ''' Registers both callbacks and waits for _deviceStateCallback to report a connection,
    ''' returning "0" as soon as cihazbagli turns True. The parameters are not used, because the
    ''' instance is chosen by a fixed name. When a connection object already exists, reConnect runs
    ''' first, and then the instance and callbacks are fetched and registered again before the same
    ''' wait.
    ''' </summary>
    Public Overrides Function yazarkasabagla(tip As String, adres As String, serino As String, sepet As String, zsifre As String) As String
        If IsNothing(communication) Then
            communication = POSCommunication.getInstance("TOKEN FINTECH")
            communication.setDeviceStateCallback(AddressOf _deviceStateCallback)
            communication.setSerialInCallback(AddressOf _serialInCallback)
            ' i = 0 To 15 gives 16 checks with 600 ms sleeps, about 9.6 seconds; if the flag is
            ' already True from an earlier connection, the first check returns at once.
            For i = 0 To 15

                If cihazbagli = False Then
                    System.Threading.Thread.Sleep(600)
                Else
                    Return "0"
                End If

            Next

            Return "Bağlantı Kurulamadı"

        Else
            communication.reConnect()

            communication = POSCommunication.getInstance("TOKEN FINTECH")
            communication.setDeviceStateCallback(AddressOf _deviceStateCallback)
            communication.setSerialInCallback(AddressOf _serialInCallback)

            For i = 0 To 15

                If cihazbagli = False Then
                    System.Threading.Thread.Sleep(600)
                Else
                    Return "0"
                End If

            Next

            Return "Bağlantı Kurulamadı"
        End If

    End Function

    ''' <summary>
    ''' Returns "0" when nothing is connected; otherwise it calls deleteCommunication and returns
    ''' the disconnect text, or the exception message if that call throws. cihazbagli is not cleared
    ''' here; it changes only when the state callback reports the disconnect.
    ''' </summary>
    Public Overrides Function yazarkasakapat(serino As String) As String
        If cihazbagli = False Then
            Return "0"
        Else
            Try

                communication.deleteCommunication()

                Return "Bağlantı Kesildi"
            Catch ex As Exception
                Return ex.Message
            End Try
        End If
    End Function

    ''' <summary>
    ''' Builds "model~departments": index 0 from getActiveDeviceIndex becomes "X30" and 1 becomes
    ''' "300TR", and any other index stays as its number. The department call also refills deps,
    ''' which evrak_satirsatis depends on.
    ''' </summary>
    Public Overrides Function yazarkasabilgial() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        okcmodel = communication.getActiveDeviceIndex()
        If okcmodel = 0 Then
            okcmodel = "X30"
        ElseIf okcmodel = 1 Then
            okcmodel = "300TR"
        End If

        Return okcmodel & "~" & programlama_departmanlistesi()
    End Function

    Public Overrides Function _hatakodlari(hata As String) As String
        Return "YOK"
    End Function


    Public Overrides Function cekmeceac() As String
        Return "YOK"
    End Function

    Public Overrides Function getzno() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf belgebilgisi Is Nothing Then
            ' belgebilgisi is set only when a receipt result arrives; before that there is no number.
            Return "Belge Bilgisi Alınmadı"
        End If
        ' zNo comes from the last parsed receipt and keeps that value until the next receipt reply
        ' arrives.
        Return belgebilgisi.zNo
    End Function

    Public Overrides Function getfisno() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf belgebilgisi Is Nothing Then
            Return "Belge Bilgisi Alınmadı"
        End If
        Return belgebilgisi.receiptNo
    End Function

    Public Overrides Function fiskopyasi(zno As String, fisno As String, ekuno As String) As String
        Return "YOK"
    End Function

    Public Overrides Function kasiyerlogin(kod As String, sifre As String) As String
        Return "YOK"
    End Function

    Public Overrides Function kasiyerlogout() As String
        Return "YOK"
    End Function

    Public Overrides Function okcmesaj(mesaj As String) As String
        Return "YOK"
    End Function

    ''' <summary>
    ''' Sets a fixed footer note on the current basket. odeme calls this before each payment, after
    ''' checking that sepet exists.
    ''' </summary>
    Public Overrides Function okcmesaj_persampos() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        sepet.note = "       ~~ MITATEC POS ~~"

        Return "YOK"

    End Function

    ''' <summary>
    ''' Starts a plain receipt: a fresh basket with a new GUID as basketID, documentType 0 and no
    ''' invoice. Lines and payments of an earlier unsent basket are dropped because the field is
    ''' replaced.
    ''' </summary>
    Public Overrides Function tip_fis() As String


        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        sepet = New TokenDLL.Basket
        sepet.basketID = Guid.NewGuid().ToString
        sepet.createInvoice = False
        sepet.documentType = 0
        sepet.isVoid = False


        Return "0"
    End Function

    Public Overrides Function tip_irsaliye(vdtcno As String, seri As String, sirano As String, tarih As String) As String
        Return "YOK"
    End Function

    ''' <summary>
    ''' Starts a documentType 9005 basket carrying the customer tax id and an info receipt whose
    ''' serialNo joins series and sequence with a dash; for example, "A" and "123" give "A-123".
    ''' tarih is passed on as given, and doviz is not used.
    ''' </summary>
    Public Overrides Function tip_fatura(vdtcno As String, seri As String, sirano As String, tarih As String, doviz As String) As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If
        sepet = New TokenDLL.Basket


        sepet.basketID = Guid.NewGuid().ToString
        sepet.createInvoice = False
        sepet.documentType = 9005
        sepet.isVoid = False
        musteri = New TokenDLL.CustomerInfo
        bilgifisibilgi = New TokenDLL.InfoReceiptInfo

        musteri.taxID = vdtcno
        bilgifisibilgi.documentDate = tarih
        bilgifisibilgi.serialNo = seri & "-" & sirano

        sepet.infoReceiptInfo = bilgifisibilgi
        sepet.customerInfo = musteri

        Return "0"
    End Function

    ''' <summary>
    ''' Same shape as tip_fatura, with documentType 9006 and isWayBill set.
    ''' </summary>
    Public Overrides Function tip_efatura(vdtcno As String, seri As String, sirano As String, tarih As String, doviz As String) As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        sepet = New TokenDLL.Basket

        sepet.basketID = Guid.NewGuid().ToString
        sepet.createInvoice = False
        sepet.documentType = 9006
        sepet.isWayBill = True
        sepet.isVoid = False
        musteri = New TokenDLL.CustomerInfo
        bilgifisibilgi = New TokenDLL.InfoReceiptInfo

        musteri.taxID = vdtcno
        bilgifisibilgi.documentDate = tarih
        bilgifisibilgi.serialNo = seri & "-" & sirano

        sepet.infoReceiptInfo = bilgifisibilgi
        sepet.customerInfo = musteri
        Return "0"
    End Function

    ''' <summary>
    ''' Same shape as tip_fatura, with documentType 9007 and isWayBill set.
    ''' </summary>
    Public Overrides Function tip_earsiv(vdtcno As String, seri As String, sirano As String, tarih As String, doviz As String) As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        sepet = New TokenDLL.Basket

        sepet.basketID = Guid.NewGuid().ToString
        sepet.createInvoice = False
        sepet.documentType = 9007
        sepet.isVoid = False
        sepet.isWayBill = True
        sepet.isVoid = False

        musteri = New TokenDLL.CustomerInfo
        bilgifisibilgi = New TokenDLL.InfoReceiptInfo

        musteri.taxID = vdtcno

        bilgifisibilgi.documentDate = tarih
        bilgifisibilgi.serialNo = seri & "-" & sirano

        sepet.infoReceiptInfo = bilgifisibilgi
        sepet.customerInfo = musteri


        Return "0"
    End Function

    ''' <summary>
    ''' Starts a documentType 9000 basket with the customer name and tax id. The amount goes into
    ''' taxFreeAmount instead of a line, in hundredths: "150.75" becomes 15075. sepetgonder skips
    ''' its empty-basket checks for this type because there are no items.
    ''' </summary>
    Public Overrides Function tip_avansmakbuzu(isim As String, vdtcno As String, tutar As String) As String

        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        sepet = New TokenDLL.Basket
        Dim musteri2 As TokenDLL.CustomerInfo = New TokenDLL.CustomerInfo

        sepet.basketID = Guid.NewGuid().ToString
        sepet.createInvoice = False
        sepet.documentType = 9000
        sepet.isVoid = False

        musteri2.taxID = vdtcno
        musteri2.name = isim
        sepet.customerInfo = musteri2
        sepet.taxFreeAmount = Double.Parse(tutar, Globalization.CultureInfo.InvariantCulture) * 100

        Return "0"

    End Function

    Public Overrides Function tip_otopark(plaka As String, tarih As String) As String
        Return "YOK"
    End Function

    Public Overrides Function tip_giderpusulasi() As String
        Return "YOK"
    End Function

    Public Overrides Function tip_kasagiris(tutar As String) As String
        Return "YOK"
    End Function


    ''' <summary>
    ''' Starts a documentType 9002 basket. documentNo joins series and sequence without a separator
    ''' ("A" and "123" give "A123"), and the amount is stored in taxFreeAmount as hundredths. Input
    ''' must use a dot as the decimal separator, because the invariant culture reads a comma as a
    ''' group separator.
    ''' </summary>
    Public Overrides Function tip_tahsilat(isim As String, vdtcno As String, tutar As String, seri As String, sirano As String, tarih As String) As String

        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        End If

        sepet = New TokenDLL.Basket
        Dim musteritah As TokenDLL.CustomerInfo = New TokenDLL.CustomerInfo
        Dim bilgifisibilgitah As TokenDLL.InfoReceiptInfo = New TokenDLL.InfoReceiptInfo
        bilgifisibilgitah.documentDate = tarih
        bilgifisibilgitah.documentNo = seri & sirano

        sepet.basketID = Guid.NewGuid().ToString
        sepet.createInvoice = False
        sepet.documentType = 9002
        sepet.isVoid = False

        musteritah.taxID = vdtcno
        musteritah.name = isim
        sepet.infoReceiptInfo = bilgifisibilgitah
        sepet.customerInfo = musteritah
        sepet.taxFreeAmount = Double.Parse(tutar, Globalization.CultureInfo.InvariantCulture) * 100
        Return "0"
    End Function

    Public Overrides Function tip_kasacikis(tutar As String) As String
        Return "YOK"
    End Function

    Public Overrides Function tip_yemekfisi() As String
        Return "YOK"
    End Function

    Public Overrides Function tip_kurumfaturatahsilat(aboneno As String, faturano As String, tarih As String, tutar As String, firmaunvan As String, komisyon As String) As String
        Return "YOK"
    End Function

    ''' <summary>
    ''' Returns the remaining balance in currency units: basket price minus the payments added so
    ''' far, plus taxFreeAmount, divided by 100. For example, calculatePrice 5000 with one 2000
    ''' payment and no tax-free amount gives 30.
    ''' </summary>
    Public Overrides Function evrak_aratoplam() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf sepet Is Nothing Then
            Return "0"
        End If
        Dim odemes As Double = 0
        For f As Integer = 0 To sepet.paymentItems.Count - 1
            odemes = odemes + (sepet.paymentItems(f).amount)
        Next

        Return (((sepet.calculatePrice() - odemes) + sepet.taxFreeAmount) / 100)
    End Function

    Public Overrides Function evrak_satiriptal(satir As String) As String
        Return "YOK"
    End Function

    ''' <summary>
    ''' Cancels the open document. On 300TR, a PaymentItem with only isVoid set is sent through
    ''' sendPayment, and a reply of 1 counts as success. On any other label, including the unset one
    ''' before yazarkasabilgial runs, the basket is flagged void and sent whole through sepetgonder.
    ''' </summary>
    Public Overrides Function evrak_belgeiptal() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf sepet Is Nothing Then
            Return "0"
        Else
            If (okcmodel = "300TR") Then
                Dim payment As TokenDLL.PaymentItem = New TokenDLL.PaymentItem() With {
                    .isVoid = True
                    }
                Dim jsonVoid As String = JsonConvert.SerializeObject(payment)

                Dim returnVal As Integer = communication.sendPayment(jsonVoid)
                If returnVal = 1 Then
                    Return "0"
                Else
                    Return "İptal Gönderilemedi"
                End If
            Else
                If sepet Is Nothing Then
                    Return "0"
                Else
                    sepet.isVoid = True
                    Return sepetgonder(sepet)
                End If
            End If

        End If
    End Function

    Public Overrides Function evrak_belgeodemekontrol() As String
        Return "YOK"
    End Function

    Public Overrides Function evrak_belgekapat() As String
        Return "YOK"
    End Function

    ''' <summary>
    ''' Adds one sale line after checks in this order: connection, open basket, basket total, line
    ''' count, department limit. With 985000 hundredths already in the basket, a tutar of "100"
    ''' (10000) gives 995000, which is above 990000 and is refused. Adding is allowed while Count is
    ''' 59 or less, so a basket holds at most 60 lines.
    ''' </summary>
    Public Overrides Function evrak_satirsatis(isim As String, barkod As String, miktar As String, departman As String, tutar As String, tartilabilir As String, indirimtipi As String, indirimmiktar As String, doviz As String) As String


        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf (sepet Is Nothing) Then
            Return "Belge Başlatılmamış"
        ElseIf (sepet.calculatePrice() + (Double.Parse(tutar, Globalization.CultureInfo.InvariantCulture) * 100)) > 990000 Then

            Return "Fiş Limiti Aşıldı"
        ElseIf sepet.items.Count > 59 Then
            Return "Satır Sayısı Aşıldı"
        ElseIf (deps((departman) - 1).limit <> 0 And (((Double.Parse(tutar, Globalization.CultureInfo.InvariantCulture) * 100) > deps((departman) - 1).limit))) Then

            Return "Departman Limiti Aşıldı"
        Else
            ' The tax rate stored in deps goes back to a whole percent (0.18 becomes 18), and
            ' vatID takes the section number held in kdvid. Quantity is in thousandths, so "1.5"
            ' becomes 1500. tartilabilir is converted to Boolean, and "True" selects kilograms.
            sepet.items.Add(New TokenDLL.Item() With {
                .barcode = "",
                .name = isim,
                .pluNo = 0,
                .price = Double.Parse(tutar, Globalization.CultureInfo.InvariantCulture) * 100,
                .sectionNo = Val(departman),
                .taxPercent = deps((departman) - 1).kdvorani * 100,
                .vatID = deps(departman - 1).kdvid,
                .unit = IIf(tartilabilir, "Kilogram", "Adet"),
                .quantity = Double.Parse(miktar, Globalization.CultureInfo.InvariantCulture) * 1000
                })
            Return "0"
        End If
    End Function

    ''' <summary>
    ''' Sends the basket and then waits for _serialInCallback. odemesonuc is cleared first so that a
    ''' result left by an earlier document is not taken as this one's.
    ''' </summary>
    Public Overrides Function evrak_sepetyazdir() As String
        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf sepet Is Nothing Then
            Return "Belge Başlatılmamış"
        Else
            odemesonuc = ""
            Dim gonderilence = sepetgonder(sepet)
            If gonderilence = "0" Then

                ' The wait is 10801 polls with 10 ms sleeps, about 108 seconds plus scheduling
                ' delay, before "Cevap Alınamadı" is returned.
                For k = 0 To 10800
                    System.Threading.Thread.Sleep(10)
                    If belgebilgisi Is Nothing AndAlso odemesonuc <> "" Then
                        'belge bilgisi sıfırlandı ise ödeme sonucunuda bildir

                        Return odemesonuc
                    ElseIf odemesonuc <> "" Then
                        ' The receipt's payment lines are appended as JSON after a "~", so the
                        ' caller receives the status and the payments in one string.
                        Return (odemesonuc & "~" & "Ödeme Bilgisi :" & _JsonFromReceiptPayments(belgebilgisi.paymentItems))
                    End If
                Next
                Return "Cevap Alınamadı"
            Else

                ' Any text from sepetgonder other than "0", including the queued-for-later
                ' message, is returned without waiting.
                Return gonderilence
            End If
        End If
    End Function

    Public Overrides Function evrak_satirsatiskdv(isim As String, barkod As String, miktar As String, kdv As String, tutar As String, tartilabilir As String, doviz As String) As String
        Return "YOK"
    End Function

    Public Overrides Function indirim_satir_yuzde(fiyat_oran As String, satirno As String) As String
        Return "YOK"
    End Function

    Public Overrides Function indirim_satir_tutar(fiyat_oran As String, satirno As String) As String
        Return "YOK"
    End Function

    Public Overrides Function indirim_tutar(fiyat_oran As String) As String
        Return "YOK"
    End Function

    Public Overrides Function indirim_yuzde(fiyat_oran As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_x() As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_z() As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_gunsonu(banka As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_ekubelgeokumadonemsel(baslangic As String, bitis As String, ekuno As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_ekubelgeokumazno(baslangicz As String, bitisz As String, baslangicfis As String, bitisfis As String, ekuno As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_ekubelgeokumafisno(fisno As String, zno As String, ekuno As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_malibellekraporutarih(baslangic As String, bitis As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_malibellekraporuz(baslangic As String, bitis As String) As String
        Return "YOK"
    End Function

    Public Overrides Function rapor_ekudetay() As String
        Return "YOK"
    End Function


    ''' <summary>
    ''' Appends a payment to the open basket and sends nothing to the device; the payment travels
    ''' with the basket in evrak_sepetyazdir. The amount is stored in hundredths, and odemetipi is
    ''' converted to the payment type code. okcmesaj returns "YOK" without effect for each non-empty
    ''' message line, while okcmesaj_persampos sets the basket note.
    ''' </summary>
    Public Overrides Function odeme(odemetipi As String, taksit As String, banka_firma_id As String, tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        If cihazbagli = False Then

            Return "Cihaz Bağlantısı Sağlanmalı"
        ElseIf sepet Is Nothing Then
            Return "Belge Başlatılmamış"
        End If
        Dim odemetoplam As Double = 0

        If mesaj1 <> "" Then okcmesaj(mesaj1)
        If mesaj2 <> "" Then okcmesaj(mesaj2)
        If mesaj3 <> "" Then okcmesaj(mesaj3)
        okcmesaj_persampos()

        sepet.paymentItems.Add(New TokenDLL.PaymentItem() With {
            .amount = Double.Parse(tutar, Globalization.CultureInfo.InvariantCulture) * 100,
            .type = odemetipi
            })

        Return "0"


    End Function

    ''' <summary>
    ''' Each odeme_ wrapper forwards to odeme with a fixed payment type code; odeme_kredi also
    ''' forwards the installment count and bank id.
    ''' </summary>
    Public Overrides Function odeme_nakit(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(1, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)

    End Function

    Public Overrides Function odeme_kredi(tutar As String, taksit As String, bankaid As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(3, taksit, bankaid, tutar, doviz, mesaj1, mesaj2, mesaj3)

    End Function

    Public Overrides Function odeme_puan(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(11, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_yemekceki(tutar As String, firmaid As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(7, "0", firmaid, tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_mobil(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(13, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)

    End Function

    Public Overrides Function odeme_giderpusulasi(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(17, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)

    End Function

    Public Overrides Function odeme_ikram(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(9, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)

    End Function

    Public Overrides Function odeme_odemesiz(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(8, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)

    End Function

    Public Overrides Function odeme_kapora(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(10, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_bankatransferi(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(18, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_carihesap(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(17, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    Public Overrides Function odeme_hediyeceki(tutar As String, doviz As String, mesaj1 As String, mesaj2 As String, mesaj3 As String) As String
        Return odeme(20, "0", "0", tutar, doviz, mesaj1, mesaj2, mesaj3)
    End Function

    ''' <summary>
    ''' Branches on okcmodel: "X30" and any other unmatched label reply "YOK", while "300TR" marks
    ''' the whole basket void and resends it through sepetgonder. The id argument is not used.
    ''' </summary>
    Public Overrides Function odeme_iptal(id As String) As String

        If cihazbagli = False Then
            Return "Cihaz Bağlantısı Sağlanmalı"

        End If

        If (okcmodel = "X30") Then
            Return "YOK"
        ElseIf (okcmodel = "300TR") Then
            If sepet Is Nothing Then Return "Belge Başlatılmamış"
            sepet.isVoid = True
            Return sepetgonder(sepet)
        End If
        Return "YOK"
    End Function

    Public Overrides Function programlama_fislimityaz(tutar As String) As String

        Return "YOK"
    End Function
    Public Overrides Function programlama_fislimit() As String

        ' This fixed value is not read from the device.
        Return "100000"
    End Function

    Public Overrides Function programlama_fisbaslik() As String
        Return "YOK"
    End Function

    Public Overrides Function programlama_fisbaslikyaz(isim1 As String, isim2 As String, adres1 As String, adres2 As String, adres3 As String, vdaire As String, vno As String, mersis As String, sicil As String, web As String) As String
        Return "YOK"

    End Function

    Public Overrides Function programlama_bankalistesi() As String
        Return "YOK"
    End Function

    Public Overrides Function programlama_yemekcekilistesi() As String
        Return "YOK"
    End Function


    Public Overrides Function programlama_kdvlistesi() As String
        Return "YOK"
    End Function

    ''' <summary>
    ''' Reads fiscal info JSON from the device, rebuilds deps from its sections, and returns
    ''' "Departmanlar---" followed by one "section|rate|name|limit|yemek~" entry per section. A
    ''' taxPercent of 18 is stored as the rate 0.18, and type 0 gives yemek False while any other
    ''' type gives True. If anything throws, the text built so far is returned, so a failure before
    ''' the loop yields only the header.
    ''' </summary>
    Public Overrides Function programlama_departmanlistesi() As String
        Dim gidecek As String = "Departmanlar---"
        Dim kont As Integer = 0



        Try
            Dim alinan = _FiscalInfoFromJson(communication.getFiscalInfo)
            With alinan.sections

                ' ReDim without Preserve discards the old department table before it is refilled.
                ReDim deps(.Count)
                For kont = 0 To .Count() - 1
                    ' Logs the text accumulated so far before each section is appended.
                    Mitatec.logla(gidecek)
                    deps(kont).kdvid = .Item(kont).sectionNo
                    deps(kont).kdvorani = IIf(.Item(kont).taxPercent = 0, 0, .Item(kont).taxPercent / 100)
                    deps(kont).isim = .Item(kont).name.ToString
                    deps(kont).limit = .Item(kont).limit
                    deps(kont).yemek = IIf(.Item(kont).type = 0, False, True)

                    gidecek = gidecek & deps(kont).kdvid & "|" & deps(kont).kdvorani & "|" & deps(kont).isim & "|" & deps(kont).limit & "|" & deps(kont).yemek & "~"

                Next
            End With

        Catch ex As Exception
            Return gidecek
        End Try


        Return gidecek
    End Function

    Public Overrides Function programlama_departmanyaz(departmanlar As String) As String
        Return "YOK"
    End Function

    Public Overrides Function programlama_doviz(profil As String) As String
        Return "YOK"
    End Function

    Public Overrides Function programlama_dovizyaz(profil As String, usd As String, eur As String, gbp As String) As String
        Return "YOK"
    End Function


    ''' <summary>
    ''' Serializes the basket and hands it to sendBasket. Types 9000 and 9002 skip the
    ''' positive-total and non-empty checks, because tip_avansmakbuzu and tip_tahsilat keep their
    ''' amount in taxFreeAmount with no items. A reply of 1 maps to "0", meaning the library
    ''' accepted the basket, and the receipt result comes later through _serialInCallback.
    ''' </summary>
    Private Function sepetgonder(ByVal sepet As Basket)

        If cihazbagli = False Then

            Return "POS cihazı bağlayıp tekrar deneyiniz."
        End If

        If sepet.documentType = 9000 Or sepet.documentType = 9002 Then
        Else
            If Not (sepet.calculatePrice() > 0) Then
                Return "Sepet tutarı sıfır veya sıfırdan küçük olamaz!"
            End If
            If sepet.items.Count() = 0 Then
                Return "Sepet boş gönderilemez!"
            End If
        End If

        Dim sonuc As Integer = communication.sendBasket(Newtonsoft.Json.JsonConvert.SerializeObject(sepet))


        If sonuc = 1 Then
            Return "0"
        ElseIf sonuc = 0 Then
            ' A reply of 0 means the library queued the basket to send once a device connects; any
            ' other code is returned as its number.
            Return "POS cihazı bağlantısı bulunamadı, gönderdiğiniz sepet sıraya eklendi bağlantı sağlandığında gönderilecek."
        Else
            Return sonuc
        End If

    End Function


    ''' <summary>
    ''' Receives replies from the library. Type 9 sets a processing-failure message, type 3 carries
    ''' receipt JSON, and any other type is written as its number. Writing odemesonuc is what ends
    ''' the wait in evrak_sepetyazdir.
    ''' </summary>
    Public Sub _serialInCallback(ByVal type As Integer, <MarshalAs(UnmanagedType.BStr)> ByVal value As String)
        Dim cevap As String = String.Copy(value)

        If type = 9 Then
            odemesonuc = "Sepet POS tarafından işlenemedi lütfen POS uygulamasının açık olduğuna emin olup tekrar deneyiniz!"

        ElseIf type = 3 Then
            Try
                ' _ReceiptInfoFromJson also stores the parsed receipt in belgebilgisi, which the
                ' comparison below reads; a parse or access failure leaves "ERROR".
                Dim odemesonucu As TokenDLL.ReceiptInfo = _ReceiptInfoFromJson(cevap)
                odemesonuc = cevap

                ' On status 0, if the basket has payments and the receipt's first payment type
                ' differs from the basket's first, the result is "0~" plus the receipt's type (for
                ' example "0~3") and the basket is cleared. With matching types the result is "0"
                ' and the basket stays; with no basket payments the result is "0" and the basket
                ' is cleared. A non-zero status yields the receipt's message.
                If odemesonucu.status = 0 Then
                    If sepet.paymentItems.Count > 0 Then
                        If Not (sepet.paymentItems(0).type = belgebilgisi.paymentItems(0).type) Then
                            sepet = New TokenDLL.Basket

                            odemesonuc = "0~" & belgebilgisi.paymentItems(0).type
                            sepet = Nothing
                        Else
                            odemesonuc = "0"

                        End If
                    Else
                        odemesonuc = "0"
                        sepet = Nothing

                    End If
                Else
                    odemesonuc = odemesonucu.message
                End If
            Catch
                odemesonuc = "ERROR"
            End Try
        Else
            odemesonuc = type
        End If
        ' Shown in the result label of the open forms; logla sets it on the label's own thread.
        Mitatec.logla("odemesonucu : " & odemesonuc)

    End Sub

    ''' <summary>
    ''' Variant of the receipt handler that writes to the console instead of logging. It treats a
    ''' missing basket as success and, when the receipt lists payments, logs them and returns early;
    ''' with matching payment types it leaves the receipt's message as the result.
    ''' </summary>
    Public Sub _serialInCallbacktaskkk(ByVal type As Integer, <MarshalAs(UnmanagedType.BStr)> ByVal value As String)
        Dim cevap As String = String.Copy(value)
        If type = 9 Then
            odemesonuc = "Sepet POS tarafından işlenemedi lütfen POS uygulamasının açık olduğuna emin olup tekrar deneyiniz!"

        ElseIf type = 3 Then
            Try
                Dim odemesonucu As TokenDLL.ReceiptInfo = _ReceiptInfoFromJson(cevap)
                odemesonuc = odemesonucu.message

                If odemesonucu.status = 0 Then
                    If sepet Is Nothing Then
                        odemesonuc = "0"
                        If sepet Is Nothing And belgebilgisi.paymentCount > 0 Then
                            Mitatec.logla(JsonConvert.SerializeObject(belgebilgisi.paymentItems))
                            Return
                        End If
                    ElseIf sepet.paymentItems.Count > 0 Then
                        If Not (sepet.paymentItems(0).type = belgebilgisi.paymentItems(0).type) Then
                            sepet = New TokenDLL.Basket

                            odemesonuc = "0~" & belgebilgisi.paymentItems(0).type
                            sepet = Nothing
                        End If
                    Else
                        odemesonuc = "0"
                        sepet = Nothing
                    End If
                Else
                    odemesonuc = odemesonucu.message
                End If
            Catch
                odemesonuc = "ERROR"
            End Try
        Else
            odemesonuc = type
        End If

        Console.WriteLine("odemesonuc : " & odemesonuc)

    End Sub

    ''' <summary>
    ''' Called by the library on connection changes. On connect it stores the device id in okcseri,
    ''' sets cihazbagli and registers _serialInCallback again; on disconnect it clears the flag.
    ''' Because this work runs inside Task.Run, the returned cihazbagli may still hold the previous
    ''' state.
    ''' </summary>
    Public Function _deviceStateCallback(ByVal isConnected As Boolean, <MarshalAs(UnmanagedType.BStr)> ByVal id As String)

        Task.Run(Sub()
                     Dim seri As String = String.Copy(id)
                     Mitatec.cihazbaglistr = String.Copy(isConnected.ToString())
                     okcseri = seri
                     If isConnected = True Then
                         Console.WriteLine(seri)
                         Mitatec.logla("Cihaz Bağlı")
                         cihazbagli = True
                         communication.setSerialInCallback(AddressOf _serialInCallback)

                     Else
                         cihazbagli = False
                         Mitatec.logla("Cihaz Bağlı Değil")

                     End If
                 End Sub)

        Return cihazbagli
    End Function
    ''' <summary>
    ''' Serializes and logs the JSON before returning it.
    ''' </summary>
    Private Function _JsonFromBasket(ByVal basket As TokenDLL.Basket) As String
        Dim jsonStr = JsonConvert.SerializeObject(basket)
        Mitatec.logla(jsonStr)

        Return jsonStr
    End Function

    Private Function _JsonFromPayment(ByVal payment As TokenDLL.PaymentItem) As String
        Dim jsonStr = JsonConvert.SerializeObject(payment)
        Mitatec.logla(jsonStr)

        Return jsonStr
    End Function

    ''' <summary>
    ''' Used by evrak_sepetyazdir to append the receipt's payments to its result.
    ''' </summary>
    Private Function _JsonFromReceiptPayments(ByVal odemeler As List(Of PaymentItemReceipt)) As String
        Dim jsonStr = JsonConvert.SerializeObject(odemeler)
        Mitatec.logla(jsonStr)

        Return jsonStr
    End Function


    ''' <summary>
    ''' Also overwrites belgebilgisi, so each reply that parses, whatever its status, becomes the
    ''' source for getzno, getfisno and the payment comparison in _serialInCallback.
    ''' </summary>
    Private Function _ReceiptInfoFromJson(ByVal json As String) As ReceiptInfo
        belgebilgisi = JsonConvert.DeserializeObject(Of ReceiptInfo)(json)
        Mitatec.logla(json)
        Return belgebilgisi
    End Function

    ''' <summary>
    ''' Parses the getFiscalInfo output for programlama_departmanlistesi; a parse error propagates
    ''' to that method's Try block.
    ''' </summary>
    Private Function _FiscalInfoFromJson(ByVal json As String) As FiscalInfo
        Dim alinanjson As FiscalInfo
        alinanjson = JsonConvert.DeserializeObject(Of FiscalInfo)(json)
        Mitatec.logla(json)
        Return alinanjson
    End Function

    ''' <summary>
    ''' Encodes with the system default code page and then decodes the bytes as UTF-8.
    ''' </summary>
    Private Function uft8str(ByVal str As Object) As String
        Dim bytes() As Byte = System.Text.Encoding.Default.GetBytes(str)
        str = System.Text.Encoding.UTF8.GetString(bytes)
        Return str
    End Function

    End Class
