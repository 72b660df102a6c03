Imports DateCalculators.ExchangeService

Namespace App.Currency
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Message3Box As TextBox
    Friend WithEvents Message2Box As TextBox
    Friend WithEvents Message1Box As TextBox
    Friend WithEvents GbpBox As TextBox
    Friend WithEvents EurBox As TextBox
    Friend WithEvents UsdBox As TextBox

#Region "Capture Events"

    ''' <summary>
    ''' Every handler builds one command string, passes it to hx, keeps the result in sonuc, and
    ''' hands Name plus that result to hq.
    ''' </summary>
    Private Sub SendBasicQuote(sender As Object, e As EventArgs)
        ' DoEvents lets the cleared amount repaint before hx runs. It also lets other queued
        ' events, such as a second click, run at this point.
        txt_tutar.Text = 0
        Application.DoEvents()
        sonuc = hx(Localization.Messages.vc())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendConvertedQuote(sender As Object, e As EventArgs)
        ' vf() also joins the fields, so any vf() inside the amount is replaced with vg(). If it
        ' were left in, it would split the amount into extra fields. The message boxes are sent
        ' unchanged.
        sonuc = hx(Localization.Messages.ve() &
                       Replace(txt_tutar.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() &
                       anlikdoviz & Localization.Messages.vf() &
                       Message1Box.Text & Localization.Messages.vf() &
                       Message2Box.Text & Localization.Messages.vf() &
                       Message3Box.Text & Localization.Messages.vh())

        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendStatusQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.vi())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendDatedQuoteA(sender As Object, e As EventArgs)
        txt_tutar.Text = 0
        Application.DoEvents()
        ' Now.Date drops the time, so the date field is always today's date formatted by vk(). The
        ' three dated handlers differ only in vj(), vl() and vm().
        sonuc = hx(Localization.Messages.vj() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() &
                   anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendDatedQuoteB(sender As Object, e As EventArgs)
        txt_tutar.Text = 0
        Application.DoEvents()
        sonuc = hx(Localization.Messages.vl() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() &
                   anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendDatedQuoteC(sender As Object, e As EventArgs)
        txt_tutar.Text = 0
        Application.DoEvents()
        sonuc = hx(Localization.Messages.vm() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() &
                   anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub FetchRateIntoBox(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.vn())
        ' The reply is written to the amount box either way. Only a reply different from jl() is
        ' passed to hq.
        If sonuc <> Localization.Messages.jl() Then
            hq(Name & Localization.Messages.vo() & sonuc)
        End If
        txt_tutar.Text = sonuc
    End Sub

    Private Sub SendSelectedCurrencyQuote(sender As Object, e As EventArgs)
        ' With nothing selected, SelectedValue is Nothing, which & turns into an empty field.
        sonuc = hx(Localization.Messages.vp() & Replace(txt_tutar.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & BankPaymentComboBox.SelectedValue & Localization.Messages.vf() & anlikdoviz & Localization.Messages.vf() &
                       Message1Box.Text & Localization.Messages.vf() &
                       Message2Box.Text & Localization.Messages.vf() &
                       Message3Box.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendSelectedRateQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.vr() & Replace(txt_tutar.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() & MealCardPaymentComboBox.SelectedValue & Localization.Messages.vf() & anlikdoviz & Localization.Messages.vf() &
                       Message1Box.Text & Localization.Messages.vf() &
                       Message2Box.Text & Localization.Messages.vf() &
                       Message3Box.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub OKCSaleUsingAndEft(sender As Object, e As EventArgs)
        ' FormatNumber rounds to two decimals in the current culture and throws
        ' InvalidCastException on an empty or non-numeric box. With a period decimal and comma
        ' grouping, 1234.567 becomes "1,234.57" before the vf() replacement.
        sonuc = hx(Localization.Messages.vs() & Replace(FormatNumber(DepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendDiscountQuoteAlt(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.vt() & Replace(FormatNumber(DepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub AuthenticateManager(sender As Object, e As EventArgs)
        hq(Name & Localization.Messages.vu())
        Application.DoEvents()
        yoneticisifre = ManagerPasswordTextBox.Text
        ' Boolean.ToString sends "True" or "False". yoneticisifre keeps the typed password after
        ' this handler returns.
        sonuc = hx(Localization.Messages.vv() & BasketSaleCheckBox.Checked.ToString() & Localization.Messages.vf() & yoneticisifre & Localization.Messages.vh())
        ' A reply equal to jl() is reported with vw() and is not echoed.
        If sonuc <> Localization.Messages.jl() Then
            hq(Name & Localization.Messages.vd() & sonuc)
        Else
            hq(Name & Localization.Messages.vw())
        End If
    End Sub
    Private Sub OKCSaleUsingAndLoyalty(sender As Object, e As EventArgs)
        ' vy() follows the amount here, where the other discount commands use vq().
        sonuc = hx(Localization.Messages.vx() & Replace(FormatNumber(DepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vy() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendDiscountAmountQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.vz() & Replace(FormatNumber(DepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendDiscountTotalQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wa() & Replace(FormatNumber(DepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & indirim.tip & Localization.Messages.vf() & indirim.tutar &
                   Localization.Messages.vf() & anlikdoviz & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendTextQuote(sender As Object, e As EventArgs)
        Application.DoEvents()
        sonuc = hx(Localization.Messages.wb() & CashierCodeComboBox.Text & Localization.Messages.vf() & CashierPasswordTextBox.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendPingQuote(sender As Object, e As EventArgs)
        Application.DoEvents()
        sonuc = hx(Localization.Messages.wc())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendAmountDependentQuote(sender As Object, e As EventArgs)
        ' Val reads only a leading number with a period as decimal point. An empty box, plain text
        ' or "0,50" all give 0, so the handler stops here before anything is sent.
        If Val(txt_tutar.Text) = 0 Then
            hq(Name & Localization.Messages.wd())
            Exit Sub
        End If
        txt_satisReturn.Text = Localization.Messages.ki()
        Application.DoEvents()
        sonuc = hx(Localization.Messages.we() & txt_pin.Text & Localization.Messages.vf() & IdNumberTextBox.Text & Localization.Messages.vf() & txt_tutar.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendTrimmedQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wf() & txt_historyecrwithsinglecus.Text & Localization.Messages.wg())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub OKCCustomerSelectionMessage(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wh() & Replace(txt_historyecrwithsinglecus.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.wg())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub OKCClearDisplay(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wi() & DiscountAmountBox2.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendReplacedPrefixQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wj() & Replace(DiscountAmountBox2.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendEmptyQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wk())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Public Sub LoadCurrencyList(ByVal listem As String, cmbox As ComboBox)
        sonuc = hx(listem)
        Dim sozluk As New Dictionary(Of String, String) 'Sözlük Bebeğim..
        sozluk.Clear()
        ' The Integer is converted to the String key "949", since the dictionary's keys are
        ' strings.
        sozluk.Add(949, Localization.Messages.wl())
        ' DataSource is cleared before Items.Clear because Windows Forms throws when Items is
        ' changed while a data source is set.
        cmbox.DataSource = Nothing
        cmbox.Items.Clear()
        cmbox.DataSource = New BindingSource(sozluk, Nothing)
        cmbox.DisplayMember = Localization.Messages.wm()
        cmbox.ValueMember = Localization.Messages.wn()
        ' Any exception ends parsing silently. The combo then lists the seed entry and any records
        ' added before the failure.
        Try
            ' The array gets one slot per part of the reply, but the loop starts at 1, so slot 0
            ' and the part before the first wo() are never filled. A reply that splits into 3
            ' parts fills slots 1 and 2. If sonuc is Nothing, this line throws and kurs keeps its
            ' earlier contents.
            ReDim kurs(sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None).Length - 1)
            For kontrol As Integer = 1 To sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None).Length - 1
                Dim dvz As String = sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)(kontrol)
                ' Each record needs at least five wp() fields, and field 1 is skipped. A shorter
                ' record throws here.
                kurs(kontrol).kod = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0)
                kurs(kontrol).sembol = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2)
                kurs(kontrol).kur = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
                kurs(kontrol).numberOfCentDigit = dvz.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4)
                ' A duplicate code, including one equal to the seeded "949" key, throws
                ' ArgumentException and ends the loop.
                sozluk.Add(kurs(kontrol).kod, kurs(kontrol).sembol)
            Next
        Catch ex As Exception
        End Try
        ' Rebound after parsing so the combo shows the codes added to sozluk in the loop, not just
        ' the seed entry.
        cmbox.DataSource = Nothing
        cmbox.Items.Clear()
        cmbox.DataSource = New BindingSource(sozluk, Nothing)
        cmbox.DisplayMember = Localization.Messages.wm()
        cmbox.ValueMember = Localization.Messages.wn()
    End Sub

    Private Sub SendComboQuote(sender As Object, e As EventArgs)
        ' PaymentComboBox sends its display text, not SelectedValue as the bank and meal card
        ' combos do.
        sonuc = hx(Localization.Messages.wq() & PaymentComboBox.Text & Localization.Messages.wr() & Replace(txt_tutar.Text, Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vf() & anlikdoviz & Localization.Messages.vf() & Message1Box.Text & Localization.Messages.vf() & Message2Box.Text & Localization.Messages.vf() & Message3Box.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub OKCSetAutoRefreshHistory(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.ws())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
    Private Sub SendQuoteWt(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wt())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendBankSelectionQuote(sender As Object, e As EventArgs)
        sonuc = hx(Localization.Messages.wu() & BankComboBox.SelectedValue & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendTwoValueQuote(sender As Object, e As EventArgs)
        ' The picker dates are not formatted with vk(). & converts them with the current culture's
        ' date and time pattern, so this text changes with regional settings and omits the time at
        ' midnight.
        sonuc = hx(Localization.Messages.wv() & DateTimePicker1.Value & Localization.Messages.vf() & DateTimePicker2.Value & Localization.Messages.vf() & TextBox6.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub

    Private Sub SendFinalQuote(sender As Object, e As EventArgs)
        ' InputBox2 is sent before InputBox1, and wx() rather than vf() comes before TextBox6.
        sonuc = hx(Localization.Messages.ww() & InputBox2.Text & Localization.Messages.vf() & InputBox1.Text & Localization.Messages.wx() & TextBox6.Text & Localization.Messages.vh())
        hq(Name & Localization.Messages.vd() & sonuc)
    End Sub
#End Region


End Class
End Namespace
