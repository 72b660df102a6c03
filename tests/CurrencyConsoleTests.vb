''' <summary>
''' The operator console App.Currency.MainForm, created and shown as a user opens it, its buttons
''' clicked on their tab pages. Its commands are built from Localization.Messages, whose stand-in
''' returns each member's name, so most commands reach the dispatcher as names no driver member
''' has: the test then checks that the dispatcher was handed exactly the text the handler builds.
''' </summary>
<Xunit.Collection("Mitatec")>
Public Class CurrencyConsoleTests
    Inherits SabitKultur

    Private Shared Function Konsol() As App.Currency.MainForm
        Dim f As New App.Currency.MainForm
        f.Show()
        ' Pumping pending messages lets the form's Load handler finish before the form is
        ' returned, which the first test relies on to see the driver installed; each test disposes
        ' the form through Using.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Brings the button's tab page to the front and clicks it, as the operator does.</summary>
    Private Shared Sub Tikla(f As App.Currency.MainForm, b As Button)
        ' Walks up the parent chain to the enclosing TabPage; every button passed in must sit on
        ' some tab page, or the walk reaches Nothing and throws.
        Dim sayfa As Control = b.Parent
        While Not TypeOf sayfa Is TabPage
            sayfa = sayfa.Parent
        End While
        ' PerformClick raises Click only for a button that can be selected, so its tab page is
        ' brought to the front first; a button on a hidden page would silently do nothing.
        f.MainTabControl.SelectedTab = sayfa
        Application.DoEvents()
        b.PerformClick()
    End Sub

    ''' <summary>The reply the dispatcher gives for this exact command text.</summary>
    Private Shared Function Yanit(komut As String) As String
        ' Running the expected text through the same dispatcher lets the tests compare replies,
        ' which match when the handler sent exactly that text.
        Return NorveTro.Mitatec.__KodCalistir(komut)
    End Function

    <Xunit.Fact>
    Public Sub Console_OpensWithItsSixTabPagesAndLoadInstallsTheCardTerminalDriver()
        ' Clearing the shared driver first means the type check below can only pass if this form's
        ' Load installed it, not an earlier test.
        NorveTro.Mitatec.yazarkasa = Nothing
        Using f = Konsol()
            Xunit.Assert.Equal(6, f.MainTabControl.TabPages.Count)
            For Each sayfa As TabPage In f.MainTabControl.TabPages
                Xunit.Assert.NotEmpty(sayfa.Controls)
            Next
            Xunit.Assert.IsType(Of DateCalculators.CashRegisterClient)(NorveTro.Mitatec.yazarkasa)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub Receipt_ClearsTheAmountAndSendsItsCommand()
        Using f = Konsol()
            ' A non-zero amount is entered so that the reset to "0" after the click is observable.
            f.PaymentAmountBox.Text = "5"
            Tikla(f, f.Button2)
            Xunit.Assert.Equal("0", f.PaymentAmountBox.Text)
            Xunit.Assert.Equal(Yanit(Localization.Messages.vc()), NorveTro.Mitatec.sonuc)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub CashPayment_SendsAmountCurrencyAndTheThreeMessageLines()
        Using f = Konsol()
            ' The amount text goes into the command verbatim, "12.50" in and "12.50" out.
            f.PaymentAmountBox.Text = "12.50"
            f.Message1Box.Text = "a"
            f.Message2Box.Text = "b"
            f.Message3Box.Text = "c"
            Tikla(f, f.ActionButton4)
            Dim v = Localization.Messages.vf()
            Xunit.Assert.Equal(Yanit(Localization.Messages.ve() & "12.50" & v & NorveTro.Mitatec.anlikdoviz & v & "a" & v & "b" & v & "c" & Localization.Messages.vh()), NorveTro.Mitatec.sonuc)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub DepartmentSale_SendsAnAmountOf1000OrMoreWithoutDigitGrouping()
        Using f = Konsol()
            ' Worked example: "1234.5" must arrive as "1234.50", two decimals and no grouping
            ' separator.
            f.DepartmentAmountBox.Text = "1234.5"
            Tikla(f, f.ActionButton3)
            Dim v = Localization.Messages.vf()
            Xunit.Assert.Equal(Yanit(Localization.Messages.vs() & "1234.50" & Localization.Messages.vq() & "0" & v & "0" & v & NorveTro.Mitatec.anlikdoviz & Localization.Messages.vh()), NorveTro.Mitatec.sonuc)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub Connect_SendsTheBasketFlagAndKeepsTheManagerPassword()
        Using f = Konsol()
            f.ContentTextBox.Text = "1234"
            f.BasketSaleCheckBox.Checked = True
            ' The flag changes as soon as the box is ticked, before any button is clicked, and is
            ' kept as the text "True" or "False".
            Xunit.Assert.Equal("True", NorveTro.Mitatec.sepetsatis)
            Tikla(f, f.Button54)
            Xunit.Assert.Equal("1234", NorveTro.Mitatec.yoneticisifre)
            Xunit.Assert.Equal(Yanit(Localization.Messages.vv() & "True" & Localization.Messages.vf() & "1234" & Localization.Messages.vh()), NorveTro.Mitatec.sonuc)
            f.BasketSaleCheckBox.Checked = False
            Xunit.Assert.Equal("False", NorveTro.Mitatec.sepetsatis)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub RawCommand_ReachesTheDriverAndItsReplyIsKept()
        Using f = Konsol()
            ' The typed text is dispatched as is, so the kept reply should equal calling getzno on
            ' the driver directly.
            f.CodeTextBox.Text = "getzno()"
            Tikla(f, f.Button55)
            Dim gosterilen = NorveTro.Mitatec.sonuc
            Xunit.Assert.Equal(NorveTro.Mitatec.yazarkasa.getzno(), gosterilen)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub Subtotal_GoesIntoThePaymentAmountBox()
        Using f = Konsol()
            ' Prefilled with "7" so the test shows the box is overwritten by the subtotal reply.
            f.PaymentAmountBox.Text = "7"
            Tikla(f, f.ActionButton9)
            Xunit.Assert.Equal(Yanit(Localization.Messages.vn()), f.PaymentAmountBox.Text)
        End Using
    End Sub

    <Xunit.Fact>
    Public Sub Advance_IsRefusedWithoutAnAmountAndSendsNothing()
        Using f = Konsol()
            f.PaymentAmountBox.Text = ""
            ' The "-" marker would be overwritten by any dispatch, so it still being there proves
            ' nothing was sent for an empty amount.
            NorveTro.Mitatec.sonuc = "-"
            Tikla(f, f.Button68)
            Xunit.Assert.Equal("-", NorveTro.Mitatec.sonuc)
        End Using
    End Sub

    ''' <summary>One of the console's per-department controls (DepNTextBox, DepNComboBox).</summary>
    Private Shared Function Bolum(Of T)(f As App.Currency.MainForm, ad As String) As T
        ' Looks the control up by property name, public or not; the Object value is converted to T
        ' on return, and an unknown name leaves GetProperty with Nothing and throws.
        Return GetType(App.Currency.MainForm).GetProperty(ad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(f)
    End Function

    <Xunit.Fact>
    Public Sub Departments_EditedOnTheGridAreWrittenToTheStandInAndReadBack()
        ' The four department arrays are shared by every test, so copies are taken here and put
        ' back in Finally.
        Dim adlar = DateCalculators.DeviceLink.DeptNames.Clone(), kdv = DateCalculators.DeviceLink.DeptTax.Clone()
        Dim limit = DateCalculators.DeviceLink.DeptLimit.Clone(), yemek = DateCalculators.DeviceLink.DeptLunch.Clone()
        Try
            Using f = Konsol()
                ' What the department tab shows after a read: the device's list in deps, the VAT
                ' rates in every combo, each department's rate selected.
                NorveTro.Mitatec.__KodCalistir("programlama_departmanlistesi()")
                Dim oranlar = NorveTro.Mitatec.__KodCalistir("programlama_kdvlistesi()").Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)
                For n = 1 To 12
                    Dim c = Bolum(Of ComboBox)(f, "Dep" & n & "ComboBox")
                    c.Items.AddRange(oranlar)
                    ' The combo's selected index is the department's kdvid, so kdvid indexes the
                    ' VAT list read above.
                    c.SelectedIndex = NorveTro.Mitatec.deps(n - 1).kdvid
                    Bolum(Of TextBox)(f, "Dep" & n & "TextBox").Text = NorveTro.Mitatec.deps(n - 1).isim
                Next
                f.Dep1TextBox.Text = "MEYVE"
                ' Index 4 is read back as kdvid after the round trip below.
                f.Dep1ComboBox.SelectedIndex = 4
                f.Dep1CheckBox.Checked = True
                Tikla(f, f.SaveButton)
                Xunit.Assert.Equal("MEYVE", NorveTro.Mitatec.deps(0).isim)

                ' The device takes the departments as "~"-separated records of "|" fields.
                Dim kayit = String.Join("~", NorveTro.Mitatec.deps.Select(Function(d) d.kdvid & "|" & d.kdvorani & "|" & d.isim & "|" & CULng(d.limit) & "|" & If(CBool(d.yemek), 1, 0)))
                Xunit.Assert.Equal(Localization.Messages.jl(), NorveTro.Mitatec.__KodCalistir("programlama_departmanyaz(" & kayit & ")"))
                ' Clearing deps forces the next list call to refill it from the device side, so
                ' the checks cannot pass on the old in-memory list.
                NorveTro.Mitatec.deps = Nothing
                NorveTro.Mitatec.__KodCalistir("programlama_departmanlistesi()")
                Xunit.Assert.Equal("MEYVE", NorveTro.Mitatec.deps(0).isim)
                Xunit.Assert.Equal(4, NorveTro.Mitatec.deps(0).kdvid)
                Xunit.Assert.True(CBool(NorveTro.Mitatec.deps(0).yemek))
                ' Department 2 was not edited, so it must keep its saved name.
                Xunit.Assert.Equal(adlar(1), NorveTro.Mitatec.deps(1).isim)
            End Using
        Finally
            ' Restoring in Finally keeps the other tests' departments intact even when an
            ' assertion fails.
            DateCalculators.DeviceLink.DeptNames = adlar : DateCalculators.DeviceLink.DeptTax = kdv
            DateCalculators.DeviceLink.DeptLimit = limit : DateCalculators.DeviceLink.DeptLunch = yemek
        End Try
    End Sub
End Class
