''' <summary>
''' Base of the "Mitatec" collection's classes: each test (constructor included) runs under the
''' invariant culture, since the commands carry amounts as "12.50" and the code converts them with
''' the current culture (under Mono that comes from LANG); Dispose gives the thread its culture back.
''' </summary>
Public MustInherit Class SabitKultur
    Implements IDisposable
    ''' <summary>
    ''' The field initializer runs before the constructor body, so this holds the thread's culture
    ''' from before the switch to the invariant culture below.
    ''' </summary>
    Private ReadOnly kultur As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test, and the derived constructor that
    ''' runs after this one, starts under the invariant culture.
    ''' </summary>
    Protected Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' xUnit disposes each test instance after its test, which gives the thread the culture saved
    ''' in kultur.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = kultur
    End Sub
End Class

''' <summary>
''' NorveTro's jobs as the program joins them: text commands through Mitatec.__KodCalistir to the
''' Token driver OKC_Token, on the Token device stand-in. Each test starts a new driver and connects.
''' </summary>
<Collection("Mitatec")>
Public Class NorveTroTests
    Inherits SabitKultur

    ''' <summary>
    ''' Runs before each test, after the base constructor has set the invariant culture. It replaces
    ''' the driver with a new OKC_Token and connects it over seriport to COM1, so no document
    ''' carries over from the previous test.
    ''' </summary>
    Public Sub New()
        Mitatec.yazarkasa = New OKC_Token
        Assert.Equal("0", K("yazarkasabagla(seriport,COM1,,0,)"))
    End Sub

    ''' <summary>
    ''' Returns the dispatcher's text answer. "0" means success, and any other answer is the
    ''' driver's own message.
    ''' </summary>
    Private Shared Function K(kod As String) As String
        Return Mitatec.__KodCalistir(kod)
    End Function

    ''' <summary>Runs the job under tr-TR, whose decimal separator is a comma, then gives the thread the invariant culture back.</summary>
    Private Shared Sub VirgulluKulturde(isler As Action)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("tr-TR")
        Try
            isler()
        Finally
            ' This resets to the invariant culture, not to the culture saved by the base class.
            ' That culture is restored later, by Dispose.
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        End Try
    End Sub

    <Fact>
    Public Sub Baglanti_CihazBilgisiDepartmanlariDoldurur()
        ' Reading device info fills the department table. The answer is a header, then
        ' "Departmanlar---", then rows joined by "~". Each row holds number, rate, name, limit and
        ' meal flag, separated by "|".
        Assert.StartsWith("X30~Departmanlar---1|0.2|GENEL|0|False~2|0.01|GIDA|0|False~", K("yazarkasabilgial()"))
        ' deps is zero-based in department order, so index 5 holds department 6 (YEMEK, meal flag
        ' True). The flag is kept as the text "True".
        Assert.Equal("YEMEK", Mitatec.deps(5).isim)
        Assert.Equal("True", Mitatec.deps(5).yemek)
    End Sub

    <Fact>
    Public Sub Fis_IkiSatirNakitOdemeYazdirilir()
        K("yazarkasabilgial()")
        Assert.Equal("0", K("tip_fis()"))
        ' 1 × 12.50 plus 1.5 × 10.00 gives a subtotal of 27.50. It comes back as "27.5", because
        ' the subtotal is formatted without a trailing zero.
        Assert.Equal("0", K("evrak_satirsatis(GENEL,,1,1,12.50,0,0,0,949)"))
        Assert.Equal("0", K("evrak_satirsatis(GIDA,,1.5,2,10.00,1,0,0,949)"))
        Assert.Equal("27.5", K("evrak_aratoplam()"))
        Assert.Equal("0", K("odeme_nakit(27.50,949,,,)"))
        Assert.Equal("0", K("evrak_aratoplam()"))
        Dim yanit = K("evrak_sepetyazdir()")
        Assert.StartsWith("0~Ödeme Bilgisi :", yanit)
        ' Paid amounts are sent in hundredths: cash 27.50 appears as type 1, amount 2750.
        Assert.Contains("""type"":1,""amount"":2750", yanit)
        Dim fisno = CInt(K("getfisno()"))
        Assert.Equal("1", K("getzno()"))

        ' The next receipt is a new basket for the device and gets the next number.
        K("tip_fis()")
        K("evrak_satirsatis(GENEL,,1,1,5,0,0,0,949)")
        K("odeme_nakit(5,949,,,)")
        ' A paid receipt prints, and the answer starts with "0~".
        Assert.StartsWith("0~", K("evrak_sepetyazdir()"))
        Assert.Equal(CStr(fisno + 1), K("getfisno()"))
    End Sub

    <Fact>
    Public Sub Fis_IlkYazdirmaCihazinCevabiniBekler()
        K("yazarkasabilgial()")
        K("tip_fis()")
        K("evrak_satirsatis(GENEL,,1,1,5,0,0,0,949)")
        K("odeme_nakit(5,949,,,)")
        ' The device answers on a pool thread: keep the pool busy for a moment, as a slow device would.
        Dim isci, gc As Integer
        ' Queuing two more sleeping items than the pool's minimum worker count occupies every
        ' ready thread. The device's reply is then delayed until the pool adds a thread, and the
        ' print must still return that reply.
        Threading.ThreadPool.GetMinThreads(isci, gc)
        For n = 0 To isci + 1
            Threading.ThreadPool.QueueUserWorkItem(Sub(x) Threading.Thread.Sleep(300))
        Next
        Assert.StartsWith("0~Ödeme Bilgisi :", K("evrak_sepetyazdir()"))
    End Sub

    <Fact>
    Public Sub Belgeler_HerTurAcilipKapanir()
        K("yazarkasabilgial()")
        ' Each invoice kind opens, sells a line, is paid and prints in turn. A new document can
        ' open only after the previous one is closed.
        For Each belge In {"tip_fatura(12345678901,A,1,20240101,949)", "tip_efatura(12345678901,A,2,20240101,949)", "tip_earsiv(12345678901,A,3,20240101,949)"}
            Assert.Equal("0", K(belge))
            Assert.Equal("0", K("evrak_satirsatis(GENEL,,1,1,8,0,0,0,949)"))
            Assert.Equal("0", K("odeme_nakit(8,949,,,)"))
            Assert.StartsWith("0~", K("evrak_sepetyazdir()"))
        Next
        ' Advance and collection receipts carry their amount without lines.
        Assert.Equal("0", K("tip_avansmakbuzu(MITATEC TEST,11111111111,50)"))
        ' The advance receipt's amount of 50 becomes the subtotal even though no line was sold.
        Assert.Equal("50", K("evrak_aratoplam()"))
        K("odeme_nakit(50,949,,,)")
        Assert.StartsWith("0~", K("evrak_sepetyazdir()"))
        Assert.Equal("0", K("tip_tahsilat(MITATEC GRUP,11111111111,20,A,1234,15102024)"))
        Assert.Equal("20", K("evrak_aratoplam()"))
        ' The collection receipt is closed with a credit payment, not cash.
        K("odeme_kredi(20,0,0,949,,,)")
        Assert.StartsWith("0~", K("evrak_sepetyazdir()"))
    End Sub

    <Fact>
    Public Sub Odemeler_HerBiriTuruyleFiseGecer()
        K("yazarkasabilgial()")
        K("tip_fis()")
        K("evrak_satirsatis(GENEL,,1,1,100,0,0,0,949)")
        For Each odeme In {"odeme_kredi(10,0,0,949,,,)", "odeme_yemekceki(10,0,949,,,)", "odeme_hediyeceki(10,949,,,)", "odeme_carihesap(10,949,,,)",
                           "odeme_puan(10,949,,,)", "odeme_mobil(10,949,,,)", "odeme_bankatransferi(10,949,,,)", "odeme(13,0,0,10,949,,,)"}
            ' Eight payments of 10 each bring the subtotal of 100 down to 20. Every one of them
            ' answers "0".
            Assert.Equal("0", K(odeme))
        Next
        Assert.Equal("20", K("evrak_aratoplam()"))
        K("odeme_nakit(20,949,,,)")
        ' Each payment keeps its own type: credit is 3, meal voucher 7, gift voucher 20 and
        ' current account 17. Every amount is 10.00 sent as 1000.
        Assert.Contains("[{""type"":3,""amount"":1000},{""type"":7,""amount"":1000},{""type"":20,""amount"":1000},{""type"":17,", K("evrak_sepetyazdir()"))
    End Sub

    <Fact>
    Public Sub Iptal_AcikBelgeIptalEdilir()
        K("yazarkasabilgial()")
        K("tip_fis()")
        K("evrak_satirsatis(GENEL,,1,1,9,0,0,0,949)")
        ' Cancelling the open receipt clears the basket. The next tip_fis then opens a fresh
        ' receipt whose subtotal is 0.
        Assert.Equal("0", K("evrak_belgeiptal()"))
        Assert.Equal("0", K("tip_fis()"))
        Assert.Equal("0", K("evrak_aratoplam()"))
    End Sub

    <Fact>
    Public Sub Raporlar_BuSurucudeYok()
        ' This driver answers "YOK" for reports.
        Assert.Equal("YOK", K("rapor_x()"))
    End Sub

    <Fact>
    Public Sub Ayarlar_OkunurYazmaBuSurucudeYok()
        ' Department 8 has a limit of 500000, which is 5000.00 in hundredths. The refusal at
        ' 5000.01 and the acceptance at 5000 further down show this.
        Assert.Contains("~6|0.1|YEMEK|0|True~7|0|MUAF|0|False~8|0.2|DIGER|500000|False~", K("programlama_departmanlistesi()"))
        Assert.Equal("100000", K("programlama_fislimit()"))
        ' The receipt limit can be read, but writing it answers "YOK".
        Assert.Equal("YOK", K("programlama_fislimityaz(5)"))
    End Sub

    <Fact>
    Public Sub Kurallar_BelgeSinirVeBosSepetReddedilir()
        ' With no document open, sale, payment and print are all refused with the same message.
        Assert.Equal("Belge Başlatılmamış", K("evrak_satirsatis(GENEL,,1,1,5,0,0,0,949)"))
        Assert.Equal("Belge Başlatılmamış", K("odeme_nakit(5,949,,,)"))
        Assert.Equal("Belge Başlatılmamış", K("evrak_sepetyazdir()"))
        ' Cancelling a payment answers "YOK" on this driver, even with no document open.
        Assert.Equal("YOK", K("odeme_iptal(1)"))
        K("yazarkasabilgial()")
        K("tip_fis()")
        ' Printing a receipt with no lines is refused because its amount is zero.
        Assert.Equal("Sepet tutarı sıfır veya sıfırdan küçük olamaz!", K("evrak_sepetyazdir()"))
        ' 5000.01 is above the department 8 limit of 5000.00 and is refused. Exactly 5000 passes,
        ' so the limit is inclusive.
        Assert.Equal("Departman Limiti Aşıldı", K("evrak_satirsatis(DIGER,,1,8,5000.01,0,0,0,949)"))
        Assert.Equal("0", K("evrak_satirsatis(DIGER,,1,8,5000,0,0,0,949)"))
        ' After the 5000 line, adding 4900.01 is refused on the receipt limit, not on the
        ' department limit.
        Assert.Equal("Fiş Limiti Aşıldı", K("evrak_satirsatis(GENEL,,1,1,4900.01,0,0,0,949)"))
    End Sub

    <Fact>
    Public Sub Baglanti_KesilinceKomutlarReddedilirYenidenBaglanir()
        ' The close command answers at once, but the cihazbagli flag only drops when the
        ' device-state callback runs.
        Assert.Equal("Bağlantı Kesildi", K("yazarkasakapat(.)"))
        ' The link drops through the asynchronous device-state callback: wait up to 10 s, as the driver does.
        For n = 1 To 500
            If Not OKC_Token.cihazbagli Then Exit For
            Threading.Thread.Sleep(20)
        Next
        Assert.False(OKC_Token.cihazbagli)
        ' Commands are refused while the link is down, and a new yazarkasabagla restores it.
        Assert.Equal("Cihaz Bağlantısı Sağlanmalı", K("tip_fis()"))
        Assert.Equal("0", K("yazarkasabagla(seriport,COM1,,0,)"))
        Assert.Equal("0", K("tip_fis()"))
    End Sub

    <Fact>
    Public Sub Komut_EksikArgumanBosFazlasiAtilirBaglantiDegerleriSaklanir()
        ' The sixth argument is dropped. The basket flag "1" is stored as "True", and address,
        ' serial and password are kept as typed.
        Assert.Equal("0", K("yazarkasabagla(tcpip,127.0.0.1,SN1,1,1234,fazla)"))
        Assert.Equal({"tcpip", "127.0.0.1", "SN1", "True", "1234"}, {Mitatec.okcbaglanti_tip, Mitatec.okcbaglanti_adres, Mitatec.okcbaglanti_serino, Mitatec.sepetsatis, Mitatec.yoneticisifre})
        ' The texts "False" and "True" for the basket flag are stored unchanged.
        K("yazarkasabagla(tcpip,127.0.0.1,SN1,False,1234)")
        Assert.Equal("False", Mitatec.sepetsatis)
        K("yazarkasabagla(tcpip,127.0.0.1,SN1,True,1234)")
        Assert.Equal("True", Mitatec.sepetsatis)
        K("yazarkasabilgial()")
        ' Extra arguments are ignored and missing ones are read as empty. A command with no
        ' parentheses, such as evrak_aratoplam, still runs.
        Assert.Equal("0", K("tip_fis(a,b)"))
        Assert.Equal("0", K("evrak_satirsatis(GENEL,,1,1,5,0)"))
        Assert.Equal("0", K("odeme_nakit(5)"))
        Assert.Equal("0", K("evrak_aratoplam"))
    End Sub

    <Fact>
    Public Sub Komut_BilinmeyenSurucuHatasiVeSurucuYokYanitOlur()
        ' An unknown command name is answered with the name alone, without its argument list.
        Assert.Equal("Komut bulunamadı: yazarkasayabagla", K("yazarkasayabagla(seriport,COM1,,0,)"))
        ' With no document printed yet, the Z and receipt numbers answer "Belge Bilgisi Alınmadı".
        Assert.Equal("Belge Bilgisi Alınmadı", K("getzno()"))
        Assert.Equal("Belge Bilgisi Alınmadı", K("getfisno()"))
        Mitatec.yazarkasa = Nothing
        ' With no driver installed, the dispatcher answers with the command name instead of
        ' throwing.
        Assert.Equal("Yazarkasa sürücüsü yok: tip_fis", K("tip_fis()"))
    End Sub

    <Fact>
    Public Sub Form_Gmp3Test_BaglanFisSatisNakitOdemeListeyeYazilirAvansSifirReddedilir()
        Mitatec.yazarkasa = Nothing
        Using f As New Frm_Gmp3Test
            f.Show()
            Application.DoEvents()
            ' The form's Load installs an OKC_Token when no driver is set.
            Assert.IsType(Of OKC_Token)(Mitatec.yazarkasa)
            ' As at program start the link is down: the connect waits for the device-state callback.
            OKC_Token.cihazbagli = False
            f.Button54.PerformClick()
            ' Button54 returns only after the device-state callback has set the link up. The flag
            ' is already True when the click returns.
            Assert.True(OKC_Token.cihazbagli)
            ' The department buttons take their captions from the device's department list, so
            ' department info has been read by now.
            Assert.Equal("GENEL", f.dep1.Text)
            f.Button2.PerformClick()
            f.txt_tutardepartman.Text = "12.5"
            f.dep1.PerformClick()
            ' Selling 12.5 on department 1 fills the payment box with the remaining 12.50.
            Assert.Equal("12.50", f.txt_tutarodeme.Text)
            f.txt_tutarodeme.Text = "20"
            f.Button4.PerformClick()
            ' Paying 20 against 12.50 gives 7.5 change. The list gains the sale, change and cash
            ' lines.
            Assert.Equal({"GENEL ~ 12.50", "PARA ÜSTÜ ~ 7.5", "NAKİT ~ 12.50 PARA ÜSTÜ  : 7.5"}, f.ListBox1.Items.Cast(Of String)())
            Application.DoEvents()
            ' The result label is updated through the message loop, so the events are pumped
            ' before it is read.
            Assert.Equal("Frm_Gmp3Test ÖDEME YAPILDI", f.lbl_sonuc.Text)
            Assert.Equal("0", K("evrak_aratoplam()"))

            f.txt_tutarodeme.Text = "0"
            f.Button8.PerformClick()
            Application.DoEvents()
            Assert.Equal("Ödeme Tutarı Giriniz", f.lbl_sonuc.Text)
            ' An advance of zero is refused before anything reaches the device, so the list keeps
            ' its three lines.
            Assert.Equal(3, f.ListBox1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Form_Gmp3Test_VirgulluTutarlarTamGider()
        VirgulluKulturde(
            Sub()
                Mitatec.yazarkasa = Nothing
                Using f As New Frm_Gmp3Test
                    f.Show()
                    Application.DoEvents()
                    f.Button54.PerformClick()
                    f.Button2.PerformClick()
                    f.txt_tutardepartman.Text = "12,5"
                    f.dep1.PerformClick()
                    ' Under tr-TR the amount is read and written with a comma: 12,5 sells 12.50
                    ' and shows as "12,50".
                    Assert.Equal("12,50", f.txt_tutarodeme.Text)
                    f.txt_tutarodeme.Text = "2,25"
                    f.Button10.PerformClick()
                    ' 12.50 minus the 2,25 payment from Button10 leaves 10.25, shown with the
                    ' culture's comma.
                    Assert.Equal("10,25", K("evrak_aratoplam()"))
                    f.txt_tutarodeme.Text = "10,25"
                    f.Button4.PerformClick()
                    Assert.Equal("0", K("evrak_aratoplam()"))
                    f.txt_tutarodeme.Text = "7,5"
                    f.Button8.PerformClick()
                    ' Button8 opens a document that carries its amount, so the subtotal becomes
                    ' 7,5 after the receipt is paid off.
                    Assert.Equal("7,5", K("evrak_aratoplam()"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Form_Test_BinlikVeVirgulluTutarlarTamGider()
        VirgulluKulturde(
            Sub()
                Mitatec.yazarkasa = Nothing
                Using f As New Frm_Test
                    f.Show()
                    Application.DoEvents()
                    f.Button54.PerformClick()
                    f.Button2.PerformClick()
                    f.TabControl1.SelectedTab = f.TabPage2
                    f.txt_tutardepartman.Text = "1000"
                    f.Button3.PerformClick()
                    ' 1000 reaches the device as one thousand, so it is not misread as a decimal
                    ' or group separator.
                    Assert.Equal("1000", K("evrak_aratoplam()"))
                    f.TabControl1.SelectedTab = f.TabPage1
                    f.txt_tutarodeme.Text = "12,5"
                    f.Button68.PerformClick()
                    ' The subtotal becomes 12,5 instead of dropping to 987.5, so Button68's amount
                    ' replaces the previous document's total rather than paying it.
                    Assert.Equal("12,5", K("evrak_aratoplam()"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Form_Test_LoadSurucuyuKurarBaglanVeFisSurucuyeUlasir()
        Mitatec.yazarkasa = Nothing
        Using f As New Frm_Test
            f.Show()
            Application.DoEvents()
            Assert.IsType(Of OKC_Token)(Mitatec.yazarkasa)
            OKC_Token.cihazbagli = False
            ' sonuc is cleared so that each assertion sees only the answer of the click before it.
            Mitatec.sonuc = ""
            f.Button54.PerformClick()
            Assert.Equal("0", Mitatec.sonuc)
            ' The form connects over seriport to COM1, and the dispatcher stores these values.
            Assert.Equal({"seriport", "COM1"}, {Mitatec.okcbaglanti_tip, Mitatec.okcbaglanti_adres})
            Mitatec.sonuc = ""
            f.Button2.PerformClick()
            Assert.Equal("0", Mitatec.sonuc)
            Application.DoEvents()
            ' The label shows the form name and the answer once pending messages have been pumped.
            Assert.Equal("Frm_Test 0", f.lbl_sonuc.Text)
        End Using
    End Sub
End Class
