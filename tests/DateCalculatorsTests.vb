''' <summary>
''' CashRegisterClient driven as the program drives it: Mitatec.__KodCalistir with the OKC command
''' names, on the card-terminal stand-in. Localization.Messages returns each member's name, so
''' HandleDeviceResult (which compares device codes with those names) answers a cast error where a
''' device code reaches it as a number: that is what the code does with the stand-in names.
''' </summary>
<Collection("Mitatec")>
Public Class DateCalculatorsTests
    Inherits SabitKultur

    Private Shared Function Kasa() As CashRegisterClient
        Dim k As New CashRegisterClient
        Mitatec.yazarkasa = k
        Mitatec.sepetsatis = "False"
        Mitatec.__KodCalistir("yazarkasabagla(1,,,0,0000)")
        Return k
    End Function

    Private Shared Function Calistir(kod As String) As String
        Return Mitatec.__KodCalistir(kod)
    End Function

    <Fact>
    Public Sub Job_ReceiptSalePaymentReportHeaderAndDepartments()
        Kasa()
        Dim fis As UInteger = DeviceLink.FNo
        Calistir("tip_fis()")
        Assert.NotEqual(0UL, DeviceLink.Handle)
        Assert.Equal(fis + 1UI, DeviceLink.FNo)
        Assert.Equal(Localization.Messages.jl(), Calistir("evrak_satirsatis(ELMA,,2,1,12.50,0,0,0,949)"))
        Assert.Equal(2500L, DeviceLink.Total())
        ' Paying the whole amount runs the closing steps: the receipt is closed.
        Assert.Equal(Localization.Messages.jl(), Calistir("odeme_nakit(25.00,949,,,)"))
        Assert.Equal(0UL, DeviceLink.Handle)
        Assert.Equal(CStr(DeviceLink.FNo), Calistir("getfisno()"))
        Assert.Equal(Localization.Messages.jl(), Calistir("rapor_malibellekraporutarih(2024-01-01,2024-12-31)"))

        Assert.Equal(Localization.Messages.jl(), Calistir("programlama_fisbaslikyaz(A,B,C,D,E,F,G,H,I,J)"))
        Assert.Equal("A,B,C,D,E,F,G,H,I,J".Replace(",", Localization.Messages.wp()), Calistir("programlama_fisbaslik()"))

        Dim liste As String = Calistir("programlama_departmanlistesi()")
        Assert.Equal(12, Mitatec.deps.Length)
        Assert.Equal(DeviceLink.DeptNames(0), Mitatec.deps(0).isim)
        Assert.Equal(DeviceLink.VatRates(DeviceLink.DeptTax(0)) / 100, Mitatec.deps(0).kdvorani)
        Assert.StartsWith(Localization.Messages.xn() & CStr(DeviceLink.DeptTax(0)) & Localization.Messages.wp(), liste)
    End Sub

    <Fact>
    Public Sub Job_TheDispatcherMeetsTheStandInNames()
        Kasa()
        ' The device answers 0 as a number; HandleDeviceResult compares it with the name "afi".
        Assert.Contains("afi", Calistir("tip_fis()"))
    End Sub

    <Fact>
    Public Sub ErrorCodes_SuccessIsJlOtherTextPassesThrough()
        Mitatec.yazarkasa = New CashRegisterClient
        Assert.Equal(Localization.Messages.jl(), Calistir("_hatakodlari(0)"))
        Assert.Equal("1002", Calistir("_hatakodlari(1002)"))
    End Sub

    <Fact>
    Public Sub Close_UnpaidReceiptStaysOpenAndReportsTheDeviceCode()
        Kasa()
        Calistir("tip_fis()")
        Calistir("evrak_satirsatis(ELMA,,1,1,10,0,0,0,949)")
        Assert.Equal(CStr(DeviceLink.ERR_NOT_PAID), Calistir("evrak_belgekapat()"))
        Assert.NotEqual(0UL, DeviceLink.Handle)
        Calistir("odeme_nakit(4,949,,,)")
        Assert.NotEqual(0UL, DeviceLink.Handle)
        Assert.Equal(Localization.Messages.jl(), Calistir("odeme_nakit(6,949,,,)"))
        Assert.Equal(0UL, DeviceLink.Handle)
    End Sub

    <Fact>
    Public Sub Amounts_AreSentInHundredthsAndWeighedItemsInThousandths()
        Kasa()
        Calistir("programlama_departmanlistesi()")
        Calistir("tip_fis()")
        Calistir("evrak_satirsatiskdv(PEYNIR,,1.25," & Mitatec.deps(0).kdvorani & ",10.00,1,949)")
        Assert.Equal(1250L, DeviceLink.Total())
        ' A meal-card payment is in hundredths like the others, so it pays the receipt.
        Assert.Equal(Localization.Messages.jl(), Calistir("odeme_yemekceki(12.50,3,949,,,)"))
        Assert.Equal(0UL, DeviceLink.Handle)

        Calistir("tip_kasagiris(12.50)")
        Assert.Equal(1250L, DeviceLink.ExtraAmount)
        Calistir("tip_kasacikis(7.25)")
        Assert.Equal(725L, DeviceLink.ExtraAmount)
    End Sub

    <Fact>
    Public Sub VatSale_WithFewerThanTwelveDepartmentsAndNoMatchingRateIsRefused()
        Dim adlar = DeviceLink.DeptNames
        Try
            Kasa()
            DeviceLink.DeptNames = adlar.Take(3).ToArray()
            Calistir("programlama_departmanlistesi()")
            Assert.Equal(3, Mitatec.deps.Length)
            Calistir("tip_fis()")
            Assert.Equal(Localization.Messages.afv(), Calistir("evrak_satirsatiskdv(PEYNIR,,1,99,10.00,0,949)"))
        Finally
            DeviceLink.DeptNames = adlar
        End Try
    End Sub

    <Fact>
    Public Sub HandleDeviceResult_AfhTakesTheHandleOfTheDevicesOpenTransaction()
        Kasa()
        Calistir("tip_fis()")
        ' A second driver (each form's Load installs one) meets the receipt the first one opened.
        Dim ikinci As New CashRegisterClient
        ikinci.HandleDeviceResult(Localization.Messages.afh())
        Assert.Equal(DeviceLink.Handle, ikinci.TransactionHandle)
    End Sub

    <Fact>
    Public Sub HandleDeviceResult_AgiStartsATransactionAndKeepsItsHandle()
        Dim k = Kasa()
        Assert.Equal(Localization.Messages.agi(), k.HandleDeviceResult(Localization.Messages.agi()))
        Assert.NotEqual(0UL, DeviceLink.Handle)
        Assert.Equal(DeviceLink.Handle, k.TransactionHandle)
    End Sub

    <Fact>
    Public Sub Listener_RepliesWithTheDispatchersAnswerAndSurvivesAnEarlyClose()
        Dim f As New DateCalculators.MainForm
        Dim alan = GetType(DateCalculators.MainForm).GetField("listener", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim dinleyici As Socket = alan.GetValue(f)
        ' As MainForm_Shown does, on a background thread so the test run can end.
        Dim t As New Threading.Thread(Sub() f.ListenForRequests()) With {.IsBackground = True}
        Try
            dinleyici.Bind(New Net.IPEndPoint(Net.IPAddress.Loopback, 11000))
            dinleyici.Listen(10)
            t.Start()
            Kasa()

            Using erken As New TcpClient("127.0.0.1", 11000)
                erken.GetStream().Write(Text.Encoding.UTF8.GetBytes("tip_f"), 0, 5)
            End Using
            Assert.Equal(Calistir("getzno()"), Gonder("getzno()" & Localization.Messages.zu()))
            Assert.StartsWith("Komut bulunamadı", Gonder("yok()" & Localization.Messages.zu()))
        Finally
            ' The loop takes every error as a failed request and accepts again: stop it, then free the port.
            If t.IsAlive Then t.Abort()
            dinleyici.Close()
            t.Join(5000)
        End Try
    End Sub

    Private Shared Function Gonder(istek As String) As String
        Using c As New TcpClient("127.0.0.1", 11000)
            c.ReceiveTimeout = 5000
            Dim s = c.GetStream()
            Dim b = Text.Encoding.UTF8.GetBytes(istek)
            s.Write(b, 0, b.Length)
            Using r As New IO.StreamReader(s)
                Return r.ReadToEnd()
            End Using
        End Using
    End Function
End Class
