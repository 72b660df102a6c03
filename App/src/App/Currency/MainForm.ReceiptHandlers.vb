' Click handlers on a Windows Forms form that turn the form's inputs into command strings for
' __KodCalistir and record each reply. A command is a leading Localization.Messages part, then
' values from text boxes, combo boxes and the shared fields anlikdoviz and indirim, with each
' field ended by vf() and most commands closed by vh(). The shared field sonuc holds only the
' latest reply, because each handler overwrites it. ShowSubtotal copies its reply into
' PaymentAmountBox, which the payment handlers send as their amount. LoadCurrencyList is public:
' it runs a given command, parses the reply into kurs records and binds a combo box to them.
Imports NorveTro.Mitatec

Namespace App.Currency
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The text of the three message boxes is sent, after the vf() replacement, as the last three
    ''' fields of the cash, credit card, meal card and payment type commands.
    ''' </summary>
    Friend WithEvents Message3Box As TextBox
    Friend WithEvents Message2Box As TextBox
    Friend WithEvents Message1Box As TextBox
    Friend WithEvents GbpBox As TextBox
    Friend WithEvents EurBox As TextBox
    Friend WithEvents UsdBox As TextBox

#Region "Capture Events"

    ''' <summary>
    ''' Every handler builds one command string, passes it to __KodCalistir, keeps the result in sonuc, and
    ''' hands Name plus that result to logla.
    ''' </summary>
    Private Sub StartReceipt(sender As Object, e As EventArgs) Handles Button2.Click
        ' DoEvents lets the cleared amount repaint before __KodCalistir runs. It also lets other queued
        ' events, such as a second click, run at this point.
        PaymentAmountBox.Text = 0
        Application.DoEvents()
        sonuc = __KodCalistir(Localization.Messages.vc())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    ''' <summary>
    ''' The fields go in this order: amount, anlikdoviz, then the three messages. The amount is sent
    ''' as typed, without FormatNumber and without a numeric check.
    ''' </summary>
    Private Sub PayCash(sender As Object, e As EventArgs) Handles ActionButton4.Click
        ' vf() also joins the fields, so any vf() inside the amount or a message box is replaced
        ' with vg(). If it were left in, it would split the value into extra fields.
        sonuc = __KodCalistir(Localization.Messages.ve() &
                       Replace(PaymentAmountBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       anlikdoviz & Localization.Messages.vf() &
                       Replace(Message1Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       Replace(Message2Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       Replace(Message3Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())

        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    ''' <summary>
    ''' Sends a fixed command that has no fields.
    ''' </summary>
    Private Sub CancelDocument(sender As Object, e As EventArgs) Handles ActionButton6.Click
        sonuc = __KodCalistir(Localization.Messages.vi())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    ''' <summary>
    ''' Sends the id, serial and queue numbers, then today's date formatted with vk(), then
    ''' anlikdoviz. Now.Date drops the time, so any time part that vk() asks for reads as midnight.
    ''' </summary>
    Private Sub StartInvoice(sender As Object, e As EventArgs) Handles Button12.Click
        PaymentAmountBox.Text = 0
        Application.DoEvents()
        ' The id, serial and queue boxes are sent as typed. Only the amount and message boxes pass
        ' through the vf() replacement.
        sonuc = __KodCalistir(Localization.Messages.vj() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() &
                   anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    ''' <summary>
    ''' Same field layout as StartInvoice. Only the leading command differs, vl() here.
    ''' </summary>
    Private Sub StartEInvoice(sender As Object, e As EventArgs) Handles Button14.Click
        PaymentAmountBox.Text = 0
        Application.DoEvents()
        sonuc = __KodCalistir(Localization.Messages.vl() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() &
                   anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    ''' <summary>
    ''' Same field layout as StartInvoice, with vm() as the leading command.
    ''' </summary>
    Private Sub StartEArchiveInvoice(sender As Object, e As EventArgs) Handles Button15.Click
        PaymentAmountBox.Text = 0
        Application.DoEvents()
        sonuc = __KodCalistir(Localization.Messages.vm() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() &
                   anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub ShowSubtotal(sender As Object, e As EventArgs) Handles ActionButton9.Click
        sonuc = __KodCalistir(Localization.Messages.vn())
        ' The reply is written to the amount box either way. Only a reply different from jl() is
        ' passed to logla.
        If sonuc <> Localization.Messages.jl() Then
            logla(Name & Localization.Messages.vo() & sonuc)
        End If
        ' PaymentAmountBox now holds the subtotal reply, so a payment handler clicked next sends
        ' it as its amount without retyping. A reply of jl() is written into the box as well.
        PaymentAmountBox.Text = sonuc
    End Sub

    Private Sub PayByCreditCard(sender As Object, e As EventArgs) Handles ActionButton10.Click
        ' vq() rather than vf() follows the amount, and the bank's SelectedValue comes next. When
        ' no bank is selected, SelectedValue is Nothing, which VB concatenates as an empty string,
        ' so that field is sent empty.
        sonuc = __KodCalistir(Localization.Messages.vp() & Replace(PaymentAmountBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & BankPaymentComboBox.SelectedValue & Localization.Messages.vf() & anlikdoviz & Localization.Messages.vf() &
                       Replace(Message1Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       Replace(Message2Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       Replace(Message3Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub PayByMealCard(sender As Object, e As EventArgs) Handles ActionButton37.Click
        ' Same layout as the credit card command, except that vf() follows the amount and the meal
        ' card combo's SelectedValue supplies the next field.
        sonuc = __KodCalistir(Localization.Messages.vr() & Replace(PaymentAmountBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() & MealCardPaymentComboBox.SelectedValue & Localization.Messages.vf() & anlikdoviz & Localization.Messages.vf() &
                       Replace(Message1Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       Replace(Message2Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       Replace(Message3Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    ''' <summary>
    ''' The five department sales share one layout: formatted amount, separator, indirim.tip,
    ''' indirim.tutar, anlikdoviz. The commands differ in their leading part (vs, vt, vz, wa, vx),
    ''' and SellDepartment5 also uses a different separator. Every one uses the indirim values
    ''' current at the moment of the click.
    ''' </summary>
    Private Sub SellDepartment1(sender As Object, e As EventArgs) Handles ActionButton3.Click
        ' FormatNumber rounds to two decimals in the current culture and throws
        ' InvalidCastException on an empty or non-numeric box. Digits are not grouped, so 1234.567
        ' becomes "1234.57" before the vf() replacement.
        sonuc = __KodCalistir(Localization.Messages.vs() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SellDepartment2(sender As Object, e As EventArgs) Handles ActionButton20.Click
        sonuc = __KodCalistir(Localization.Messages.vt() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    ''' <summary>
    ''' The vu() log entry and DoEvents come first, so that entry can repaint before __KodCalistir
    ''' runs.
    ''' </summary>
    Private Sub ConnectRegister(sender As Object, e As EventArgs) Handles Button54.Click
        logla(Name & Localization.Messages.vu())
        Application.DoEvents()
        ' yoneticisifre is a shared field, so the value read from ContentTextBox stays set after
        ' this handler returns.
        yoneticisifre = ContentTextBox.Text
        ' Checked.ToString() sends the text "True" or "False".
        sonuc = __KodCalistir(Localization.Messages.vv() & BasketSaleCheckBox.Checked.ToString() & Localization.Messages.vf() & yoneticisifre & Localization.Messages.vh())
        ' A jl() reply logs the fixed vw() text. Any other reply is logged as it came back.
        If sonuc <> Localization.Messages.jl() Then
            logla(Name & Localization.Messages.vd() & sonuc)
        Else
            logla(Name & Localization.Messages.vw())
        End If
    End Sub
    Private Sub SellDepartment5(sender As Object, e As EventArgs) Handles ActionButton30.Click
        ' vy() follows the amount here, where the other department sales use vq().
        sonuc = __KodCalistir(Localization.Messages.vx() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vy() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SellDepartment3(sender As Object, e As EventArgs) Handles ActionButton28.Click
        sonuc = __KodCalistir(Localization.Messages.vz() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SellDepartment4(sender As Object, e As EventArgs) Handles ActionButton29.Click
        sonuc = __KodCalistir(Localization.Messages.wa() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub LoginCashier(sender As Object, e As EventArgs) Handles Button1.Click
        Application.DoEvents()
        ' The cashier code comes from the combo's Text, so a typed code that is not in the list is
        ' sent as well. The password is sent exactly as typed.
        sonuc = __KodCalistir(Localization.Messages.wb() & CashierCodeComboBox.Text & Localization.Messages.vf() & CashierPasswordTextBox.Text & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub StartExpenseVoucher(sender As Object, e As EventArgs) Handles Button13.Click
        Application.DoEvents()
        sonuc = __KodCalistir(Localization.Messages.wc())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub StartAdvanceReceipt(sender As Object, e As EventArgs) Handles Button68.Click
        ' The amount is read in the current culture. An empty box, plain text or a zero amount
        ' stops the handler here before anything is sent.
        If Not IsNumeric(PaymentAmountBox.Text) OrElse CDbl(PaymentAmountBox.Text) = 0 Then
            logla(Name & Localization.Messages.wd())
            Exit Sub
        End If
        ' The label is set and then repainted by DoEvents before the call.
        Label13.Text = Localization.Messages.ki()
        Application.DoEvents()
        ' Plate and id go in as typed, and the amount passes through the vf() replacement. The
        ' validation above has already turned away zero or non-numeric amounts.
        sonuc = __KodCalistir(Localization.Messages.we() & CustomerPlateTextBox.Text & Localization.Messages.vf() & IdNumberTextBox.Text & Localization.Messages.vf() & Replace(PaymentAmountBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    ''' <summary>
    ''' The percent discounts send the box text raw, while the amount discounts apply the vg()
    ''' replacement. Line discounts read DiscountAmountBox and end with wg(). Receipt discounts read
    ''' DiscountAmountBox2 and end with vh().
    ''' </summary>
    Private Sub DiscountLinePercent(sender As Object, e As EventArgs) Handles ActionButton32.Click
        sonuc = __KodCalistir(Localization.Messages.wf() & DiscountAmountBox.Text & Localization.Messages.wg())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub DiscountLineAmount(sender As Object, e As EventArgs) Handles ActionButton33.Click
        sonuc = __KodCalistir(Localization.Messages.wh() & Replace(DiscountAmountBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.wg())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub DiscountReceiptPercent(sender As Object, e As EventArgs) Handles ActionButton35.Click
        sonuc = __KodCalistir(Localization.Messages.wi() & DiscountAmountBox2.Text & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub DiscountReceiptAmount(sender As Object, e As EventArgs) Handles ActionButton34.Click
        sonuc = __KodCalistir(Localization.Messages.wj() & Replace(DiscountAmountBox2.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    ''' <summary>
    ''' Sends a fixed command with no fields, as do the EKU detail and Z report handlers below.
    ''' </summary>
    Private Sub PrintXReport(sender As Object, e As EventArgs) Handles ActionButton18.Click
        sonuc = __KodCalistir(Localization.Messages.wk())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    ''' <summary>
    ''' The combo is bound once before parsing and bound again afterwards with a new BindingSource,
    ''' so the records added during parsing appear in the list.
    ''' </summary>
    Public Sub LoadCurrencyList(ByVal listem As String, cmbox As ComboBox)
        sonuc = __KodCalistir(listem)
        Dim sozluk As New Dictionary(Of String, String) 'Sözlük Bebeğim..
        sozluk.Clear()
        ' The currency code is converted to the String key "949", since the dictionary's keys are
        ' strings.
        sozluk.Add(CurrencyCode.CURRENCY_TL, Localization.Messages.wl())
        ' DataSource is cleared before Items.Clear because WinForms throws when Items is changed
        ' while a DataSource is set.
        cmbox.DataSource = Nothing
        cmbox.Items.Clear()
        cmbox.DataSource = New BindingSource(sozluk, Nothing)
        ' The BindingSource over the dictionary lists KeyValuePair items. wm() names the property
        ' that is displayed, and wn() names the one that SelectedValue returns.
        cmbox.DisplayMember = Localization.Messages.wm()
        cmbox.ValueMember = Localization.Messages.wn()
        ' Any exception ends parsing and is logged. The combo then lists the seed entry and any
        ' records added before the failure.
        Try
            ' ReDim without Preserve drops the earlier kurs entries. The array gets one slot per
            ' segment, and the loop starts at 1, so slot 0 and the text before the first wo() are
            ' never used. For example, a reply with two wo() separators splits into three
            ' segments, kurs gets indices 0 to 2, and only 1 and 2 are filled.
            ReDim kurs(sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None).Length - 1)
            For kontrol As Integer = 1 To sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None).Length - 1
                Dim dvz As String = sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)(kontrol)
                ' Each record is split by wp(). Parts 0, 2, 3 and 4 are used and part 1 is
                ' skipped. A record with fewer than five parts throws IndexOutOfRangeException,
                ' which the Catch below logs.
                kurs(kontrol).kod = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0)
                kurs(kontrol).sembol = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2)
                kurs(kontrol).kur = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
                kurs(kontrol).numberOfCentDigit = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4)
                ' Dictionary.Add throws ArgumentException on a repeated code, including a code
                ' equal to the seed key, and that stops parsing at this record.
                sozluk.Add(kurs(kontrol).kod, kurs(kontrol).sembol)
            Next
        Catch ex As Exception
            logla(Name & Localization.Messages.vd() & ex.Message)
        End Try
        cmbox.DataSource = Nothing
        cmbox.Items.Clear()
        cmbox.DataSource = New BindingSource(sozluk, Nothing)
        cmbox.DisplayMember = Localization.Messages.wm()
        cmbox.ValueMember = Localization.Messages.wn()
    End Sub

    Private Sub PayByPaymentType(sender As Object, e As EventArgs) Handles ActionButton7.Click
        ' The payment type is taken from the combo's Text and followed by wr(). After that the
        ' layout matches PayCash: amount, anlikdoviz, three messages.
        sonuc = __KodCalistir(Localization.Messages.wq() & PaymentComboBox.Text & Localization.Messages.wr() & Replace(PaymentAmountBox.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() & anlikdoviz & Localization.Messages.vf() & Replace(Message1Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() & Replace(Message2Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() & Replace(Message3Box.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub PrintEkuDetailReport(sender As Object, e As EventArgs) Handles Button24.Click
        sonuc = __KodCalistir(Localization.Messages.ws())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub PrintZReport(sender As Object, e As EventArgs) Handles ActionButton16.Click
        sonuc = __KodCalistir(Localization.Messages.wt())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub BankEndOfDay(sender As Object, e As EventArgs) Handles Button19.Click
        ' The bank's SelectedValue is the only field. When nothing is selected it is sent as an
        ' empty string.
        sonuc = __KodCalistir(Localization.Messages.wu() & BankComboBox.SelectedValue & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub PrintEkuReportByDate(sender As Object, e As EventArgs) Handles ContentButton.Click
        ' The two Date values are converted with VB's date-to-string rules in the current culture,
        ' so the text can include the time of day. TextBox6 is sent as typed.
        sonuc = __KodCalistir(Localization.Messages.wv() & DateTimePicker1.Value & Localization.Messages.vf() & DateTimePicker2.Value & Localization.Messages.vf() & TextBox6.Text & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub PrintEkuReportByZNo(sender As Object, e As EventArgs) Handles Button60.Click
        ' InputBox2 is sent before InputBox1. wx() rather than vf() separates the second number
        ' from TextBox6.
        sonuc = __KodCalistir(Localization.Messages.ww() & InputBox2.Text & Localization.Messages.vf() & InputBox1.Text & Localization.Messages.wx() & TextBox6.Text & Localization.Messages.vh())
        logla(Name & Localization.Messages.vd() & sonuc)
    End Sub
#End Region


End Class
End Namespace
