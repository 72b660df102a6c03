' Drives a fiscal cash register from the main form by turning clicks into text commands. Each
' handler joins Localization.Messages pieces with control values, passes the string to
' __KodCalistir and keeps the reply in the shared sonuc field. Most handlers then log that reply
' with logla under the form's name. Arguments inside a command are joined with vf() and the
' command is closed with vh(). BindComboBoxes and LoadSettings go the other way, splitting replies
' into records on wo() and fields on wp(). LoadSettings sizes and fills the shared deps array, and
' SaveDepartments expects deps already sized that way when it writes the controls back and sends
' the array.
Imports System.Net.Sockets
Imports Newtonsoft.Json
Imports DateCalculators

Namespace App.Currency
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    Private Sub PrintFiscalReportByDate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Both picker values are turned into text by &, so their form follows VB's Date-to-String
        ' conversion under the current culture.
        sonuc = __KodCalistir(Localization.Messages.wy() & DateTimePicker1.Value & Localization.Messages.vf() & DateTimePicker2.Value & Localization.Messages.vh())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub PrintFiscalReportByZNo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' InputBox2's text goes in first and InputBox1's second, both exactly as typed, with no
        ' numeric check before sending.
        sonuc = __KodCalistir(Localization.Messages.wz() & InputBox2.Text & Localization.Messages.vf() & InputBox1.Text & Localization.Messages.vh())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub DisconnectRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The request is logged before the command runs, so the log holds an entry for it whatever
        ' __KodCalistir then does.
        logla(Me.Name + Localization.Messages.xa())
        sonuc = __KodCalistir(Localization.Messages.xb())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub PrintBasket(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton8.Click
        sonuc = __KodCalistir(Localization.Messages.xc())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    ''' <summary>
    ''' Sends command and fills primaryCombo, and secondaryCombo if given, with the key/value pairs
    ''' parsed from the reply. An empty or unparsable reply leaves both combos unchanged. The caller
    ''' picks the command; the reply is also left in sonuc.
    ''' </summary>
    Public Sub BindComboBoxes(ByVal command As String, ByVal primaryCombo As ComboBox, ByVal secondaryCombo As ComboBox)
        Dim entries = New Dictionary(Of String, String)

        sonuc = __KodCalistir(command)

        Try
            ' The count is segments minus one. For example, a reply with segments S0, S1 and S2
            ' gives 2, and the loop reads S1 and S2, so the text before the first wo() is never
            ' used.
            Dim entryCount = sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None).Length - 1

            For i As Integer = 1 To entryCount

                Dim entry = sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)(i)
                ' Text before the first wp() is the key and the text after it is the value. A
                ' duplicate key or a segment without wp() throws, and the empty Catch keeps
                ' whatever pairs were added before it.
                entries.Add(entry.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0), entry.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1))

            Next

        Catch ex As Exception

        End Try

        ' Returning here keeps the old list in the combos rather than blanking them.
        If entries.Count = 0 Then Exit Sub

        ' DataSource is cleared first because Items.Clear throws while a DataSource is set.
        primaryCombo.DataSource = Nothing
        primaryCombo.Items.Clear()
        ' The BindingSource lists the dictionary's KeyValuePair items, and wm() and wn() name the
        ' properties shown and returned.
        primaryCombo.DataSource = New BindingSource(entries, Nothing)
        primaryCombo.DisplayMember = Localization.Messages.wm()
        primaryCombo.ValueMember = Localization.Messages.wn()

        ' Each combo gets its own BindingSource over the same dictionary, so choosing in one does
        ' not move the other.
        If secondaryCombo IsNot Nothing Then
            Try
                secondaryCombo.DataSource = Nothing
                secondaryCombo.Items.Clear()
                secondaryCombo.DataSource = New BindingSource(entries, Nothing)
                secondaryCombo.DisplayMember = Localization.Messages.wm()
                secondaryCombo.ValueMember = Localization.Messages.wn()
            Catch ex As NullReferenceException
            End Try
        End If

        entries = Nothing
    End Sub

    Private Sub LogoutCashier(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Sends xd() with no arguments and logs the reply.
        sonuc = __KodCalistir(Localization.Messages.xd())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub StartMealReceipt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        sonuc = __KodCalistir(Localization.Messages.xe())
        ' The box and tutar are reset after the command returns, regardless of the reply.
        PaymentAmountBox.Text = 0
        tutar = 0
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub VoidLine(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton36.Click
        ' InputBox returns an empty string when cancelled; then nothing is sent.
        Dim deger As String = InputBox(Localization.Messages.xg(), Localization.Messages.xh(), 0)
        If deger = "" Then Exit Sub
        ' The entered value is inserted as typed, so any text other than empty is sent.
        sonuc = __KodCalistir(Localization.Messages.xf() & deger & Localization.Messages.vh())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub CloseDocument(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton26.Click
        sonuc = __KodCalistir(Localization.Messages.xi())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub


    ''' <summary>
    ''' Application.DoEvents lets the status text set above be painted before __KodCalistir runs. It also
    ''' processes queued clicks, so another handler on this form can start before this one finishes.
    ''' </summary>
    Private Sub StartInvoiceCollection(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click

        ' Shows the ki() status text, which the DoEvents call below gets painted before the
        ' blocking command.
        Label13.Text = Localization.Messages.ki()

        Application.DoEvents()

        ' Now.Date has its time set to midnight. The invoice collection formats it with vk(), while
        ' the waybill uses xl().
        sonuc = __KodCalistir(Localization.Messages.xj() & IdNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() & PaymentAmountBox.Text & Localization.Messages.vf() & CustomerPlateTextBox.Text & Localization.Messages.vf() & DepartmentAmountBox.Text & Localization.Messages.vh())
        logla(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub


    ''' <summary>
    ''' Argument order is IdNumber, SerialNumber, QueueNumber, then today's date in xl() form.
    ''' </summary>
    Private Sub StartWaybill(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        ' The total is cleared before __KodCalistir runs, so it reads zero even if the waybill gets an
        ' error reply.
        PaymentAmountBox.Text = 0
        tutar = 0

        ' Same status-then-DoEvents sequence as StartInvoiceCollection, with the same risk of
        ' other clicks being handled first.
        Label13.Text = Localization.Messages.ki()

        Application.DoEvents()

        sonuc = __KodCalistir(Localization.Messages.xk() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.xl()) & Localization.Messages.vh())

        logla(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

    ''' <summary>
    ''' Keeps sepetsatis equal to the check box on every change, including changes made from code.
    ''' </summary>
    Private Sub SaveBasketSaleFlag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasketSaleCheckBox.CheckedChanged

        sepetsatis = BasketSaleCheckBox.Checked

    End Sub

    Private Sub WriteReceiptHeader(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click

        sonuc = __KodCalistir(Localization.Messages.xm() & TitleTextBox1.Text & Localization.Messages.vf() & TitleTextBox2.Text & Localization.Messages.vf() & TitleTextBox3.Text & Localization.Messages.vf() & TitleTextBox4.Text & Localization.Messages.vf() & TitleTextBox5.Text & Localization.Messages.vf() & TaxOfficeTextBox.Text & Localization.Messages.vf() & TaxNoTextBox.Text & Localization.Messages.vf() & MersisTextBox.Text & Localization.Messages.vf() & RegistryNoTextBox.Text & Localization.Messages.vf() & ReportTextBox.Text & Localization.Messages.vh())

        logla(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

    ''' <summary>
    ''' Copies the twelve department rows from the controls into deps and sends them all with
    ''' yoneticisifre. Any exception is logged with xr() rather than shown.
    ''' </summary>
    Private Sub SaveDepartments(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Try
            ' kdvid is the combo's SelectedIndex, so a combo with nothing chosen stores -1, which
            ' LoadSettings later assigns back as SelectedIndex.
            deps(0).kdvid = Dep1ComboBox.SelectedIndex
            deps(0).isim = Dep1TextBox.Text
            deps(0).yemek = Dep1CheckBox.Checked.ToString
            deps(0).limit = 9999999
            deps(1).kdvid = Dep2ComboBox.SelectedIndex
            deps(1).isim = Dep2TextBox.Text
            deps(1).yemek = Dep2CheckBox.Checked.ToString
            deps(1).limit = 9999999
            deps(2).kdvid = Dep3ComboBox.SelectedIndex
            deps(2).isim = Dep3TextBox.Text
            deps(2).yemek = Dep3CheckBox.Checked.ToString
            deps(2).limit = 9999999
            deps(3).kdvid = Dep4ComboBox.SelectedIndex
            deps(3).isim = Dep4TextBox.Text
            deps(3).yemek = Dep4CheckBox.Checked.ToString
            deps(3).limit = 9999999
            deps(4).kdvid = Dep5ComboBox.SelectedIndex
            deps(4).isim = Dep5TextBox.Text
            deps(4).yemek = Dep5CheckBox.Checked.ToString
            deps(4).limit = 9999999

            deps(5).kdvid = Dep6ComboBox.SelectedIndex
            deps(5).isim = Dep6TextBox.Text
            deps(5).yemek = Dep6CheckBox.Checked.ToString
            deps(5).limit = 9999999

            deps(6).kdvid = Dep7ComboBox.SelectedIndex
            deps(6).isim = Dep7TextBox.Text
            deps(6).yemek = Dep7CheckBox.Checked.ToString
            deps(6).limit = 9999999
            deps(7).kdvid = Dep8ComboBox.SelectedIndex
            deps(7).isim = Dep8TextBox.Text
            deps(7).yemek = Dep8CheckBox.Checked.ToString
            ' From the eighth department on, limit is 9999.99 rather than 9999999, and kdvorani is
            ' taken from the combo's SelectedValue.
            deps(7).limit = 9999.99
            deps(7).kdvorani = Dep8ComboBox.SelectedValue
            ' If any assignment for departments 9 to 12 throws, the Catch redoes those slots with
            ' limit 9999999 and no kdvorani. A second failure there is swallowed, so a shorter
            ' deps keeps only the slots it has.
            Try
                deps(8).kdvid = Dep9ComboBox.SelectedIndex
                deps(8).isim = Dep9TextBox.Text
                deps(8).yemek = Dep9CheckBox.Checked.ToString
                deps(8).limit = 9999.99
                deps(8).kdvorani = Dep9ComboBox.SelectedValue

                deps(9).kdvid = Dep10ComboBox.SelectedIndex
                deps(9).isim = Dep10TextBox.Text
                deps(9).yemek = Dep10CheckBox.Checked.ToString
                deps(9).limit = 9999.99
                deps(9).kdvorani = Dep10ComboBox.SelectedValue

                deps(10).kdvid = Dep11ComboBox.SelectedIndex
                deps(10).isim = Dep11TextBox.Text
                deps(10).yemek = Dep11CheckBox.Checked.ToString
                deps(10).limit = 9999.99
                deps(10).kdvorani = Dep11ComboBox.SelectedValue

                deps(11).kdvid = Dep12ComboBox.SelectedIndex
                deps(11).isim = Dep12TextBox.Text
                deps(11).yemek = Dep12CheckBox.Checked.ToString
                deps(11).limit = 9999.99
                deps(11).kdvorani = Dep12ComboBox.SelectedValue

            Catch ex As Exception
                Try
                    deps(8).kdvid = Dep9ComboBox.SelectedIndex
                    deps(8).isim = Dep9TextBox.Text
                    deps(8).yemek = Dep9CheckBox.Checked.ToString
                    deps(8).limit = 9999999
                    deps(9).kdvid = Dep10ComboBox.SelectedIndex
                    deps(9).isim = Dep10TextBox.Text
                    deps(9).yemek = Dep10CheckBox.Checked.ToString
                    deps(9).limit = 9999999
                    deps(10).kdvid = Dep11ComboBox.SelectedIndex
                    deps(10).isim = Dep11TextBox.Text
                    deps(10).yemek = Dep11CheckBox.Checked.ToString
                    deps(10).limit = 9999999
                    deps(11).kdvid = Dep12ComboBox.SelectedIndex
                    deps(11).isim = Dep12TextBox.Text
                    deps(11).yemek = Dep12CheckBox.Checked.ToString
                    deps(11).limit = 9999999
                Catch exx As Exception
                End Try
            End Try

            ' The payload starts with xn(), and each department adds five wp()-joined fields
            ' closed by wo(), the layout LoadSettings splits on.
            Dim payload = Localization.Messages.xn()
            Try
                ' Every slot of deps is written. Fields go out in the order kdvid, kdvorani, isim,
                ' limit, yemek, which is the order LoadSettings reads back.
                For i As Integer = 0 To deps.Length - 1
                    payload &= deps(i).kdvid & Localization.Messages.wp() & deps(i).kdvorani & Localization.Messages.wp() & deps(i).isim & Localization.Messages.wp() & deps(i).limit & Localization.Messages.wp() & deps(i).yemek & Localization.Messages.wo()
                Next
            Catch ex As Exception

            End Try

            ' Every xo() becomes 1 and every xp() becomes 0. Each vf() becomes vg(), so the
            ' payload carries no vf() before the one added ahead of yoneticisifre.
            payload = Replace(Replace(Replace(payload, Localization.Messages.xo(), 1), Localization.Messages.xp(), 0), Localization.Messages.vf(), Localization.Messages.vg())

            ' The reply is held only in response and is not logged, unlike the other commands
            ' here.
            Dim response = __KodCalistir(Localization.Messages.xq() & payload & Localization.Messages.vf() & yoneticisifre & Localization.Messages.vh())

        Catch ex As Exception
            logla(Me.Name + Localization.Messages.xr() + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the department table and the VAT list from the register, rebuilds deps, then fills the
    ''' twelve rows of name box, VAT combo and check box. Errors in the first eight rows are not
    ''' caught and reach the caller. Rows 9 to 12 are guarded, so a shorter table only leaves those
    ''' rows unfilled.
    ''' </summary>
    Public Sub LoadSettings()

        Dim vatList = __KodCalistir(Localization.Messages.xs())
        Dim departmentRecords = __KodCalistir(Localization.Messages.xt()).Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)

        ' A reply with no wo() splits into one segment, and returning then leaves deps and every
        ' control as they were.
        If departmentRecords.Length = 1 Then Exit Sub

        ' ReDim without Preserve clears deps and makes one slot per record. Each record ends with
        ' the separator, so 12 records give 13 segments, the last one empty: slots 0 to 11 are
        ' filled from the first 12.
        ReDim deps(departmentRecords.Length - 2)

        For i As Integer = 0 To departmentRecords.Length - 2

            ' Each record must have at least five wp() fields. A shorter one throws
            ' IndexOutOfRangeException, which is not caught here.
            deps(i).kdvid = departmentRecords(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0)
            deps(i).kdvorani = departmentRecords(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1)
            deps(i).isim = departmentRecords(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2)
            deps(i).limit = departmentRecords(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
            deps(i).yemek = departmentRecords(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4)

        Next

        ' Fewer than eight records makes one of these lines throw, so the first eight rows are
        ' required.
        Dep1TextBox.Text = deps(0).isim
        Dep2TextBox.Text = deps(1).isim
        Dep3TextBox.Text = deps(2).isim
        Dep4TextBox.Text = deps(3).isim
        Dep5TextBox.Text = deps(4).isim
        Dep6TextBox.Text = deps(5).isim
        Dep7TextBox.Text = deps(6).isim
        Dep8TextBox.Text = deps(7).isim

        ' Once one of these slots is missing, the lines after it are skipped too, so the remaining
        ' name boxes keep their old text.
        Try
            Dep9TextBox.Text = deps(8).isim
            Dep10TextBox.Text = deps(9).isim
            Dep11TextBox.Text = deps(10).isim
            Dep12TextBox.Text = deps(11).isim
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' The first eight wp() fields of the VAT reply become the combo items for every
        ' department. A reply with fewer than eight fields throws here.
        Dim vatRates() = {vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(5), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(6), vatList.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(7)}

        ' Items are cleared before AddRange so that repeated loads do not append a second copy of
        ' the rates.
        Dep1ComboBox.Items.Clear()

        Dep2ComboBox.Items.Clear()

        Dep3ComboBox.Items.Clear()

        Dep4ComboBox.Items.Clear()

        Dep5ComboBox.Items.Clear()

        Dep6ComboBox.Items.Clear()

        Dep7ComboBox.Items.Clear()

        Dep8ComboBox.Items.Clear()


        Try
            Dep9ComboBox.Items.Clear()
            Dep10ComboBox.Items.Clear()
            Dep11ComboBox.Items.Clear()
            Dep12ComboBox.Items.Clear()
        Catch ex As Exception
        End Try

        Dep1ComboBox.Items.AddRange(vatRates)
        Dep2ComboBox.Items.AddRange(vatRates)
        Dep3ComboBox.Items.AddRange(vatRates)
        Dep4ComboBox.Items.AddRange(vatRates)
        Dep5ComboBox.Items.AddRange(vatRates)
        Dep6ComboBox.Items.AddRange(vatRates)
        Dep7ComboBox.Items.AddRange(vatRates)
        Dep8ComboBox.Items.AddRange(vatRates)

        Try
            Dep9ComboBox.Items.AddRange(vatRates)
            Dep10ComboBox.Items.AddRange(vatRates)
            Dep11ComboBox.Items.AddRange(vatRates)
            Dep12ComboBox.Items.AddRange(vatRates)

        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' With eight items, kdvid must be from -1 to 7. Any other value throws
        ' ArgumentOutOfRangeException on the row it reaches.
        Dep1ComboBox.SelectedIndex = deps(0).kdvid
        Dep2ComboBox.SelectedIndex = deps(1).kdvid
        Dep3ComboBox.SelectedIndex = deps(2).kdvid
        Dep4ComboBox.SelectedIndex = deps(3).kdvid
        Dep5ComboBox.SelectedIndex = deps(4).kdvid
        Dep6ComboBox.SelectedIndex = deps(5).kdvid
        Dep7ComboBox.SelectedIndex = deps(6).kdvid
        Dep8ComboBox.SelectedIndex = deps(7).kdvid

        Try
            Dep9ComboBox.SelectedIndex = deps(8).kdvid
            Dep10ComboBox.SelectedIndex = deps(9).kdvid
            Dep11ComboBox.SelectedIndex = deps(10).kdvid
            Dep12ComboBox.SelectedIndex = deps(11).kdvid

        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' yemek goes through VB's implicit conversion to Boolean. SaveDepartments stores it as
        ' Checked.ToString before the xo()/xp() replacement.
        Dep1CheckBox.Checked = deps(0).yemek
        Dep2CheckBox.Checked = deps(1).yemek
        Dep3CheckBox.Checked = deps(2).yemek
        Dep4CheckBox.Checked = deps(3).yemek
        Dep5CheckBox.Checked = deps(4).yemek
        Dep6CheckBox.Checked = deps(5).yemek
        Dep7CheckBox.Checked = deps(6).yemek
        Dep8CheckBox.Checked = deps(7).yemek

        Try
            Dep9CheckBox.Checked = deps(8).yemek
            Dep10CheckBox.Checked = deps(9).yemek
            Dep11CheckBox.Checked = deps(10).yemek
            Dep12CheckBox.Checked = deps(11).yemek

        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends DepartmentAmountBox as a two-decimal amount with each vf() in it turned into vg(),
    ''' then vq() and the current anlikdoviz value, and logs the reply.
    ''' </summary>
    Private Sub SellAtVatRate0(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click

        ' FormatNumber throws InvalidCastException on non-numeric text. It rounds to two decimals
        ' without grouping digits; for example, 1234.5 becomes "1234.50" under en-US.
        ' This method and the next differ only in their leading xu()/xv() text.
        sonuc = __KodCalistir(Localization.Messages.xu() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & anlikdoviz & Localization.Messages.vh())

        logla(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

    Private Sub SellAtVatRate1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click

        ' As above, a non-numeric DepartmentAmountBox makes FormatNumber throw. Nothing in this
        ' handler catches it, so no command is sent.
        sonuc = __KodCalistir(Localization.Messages.xv() & Replace(FormatNumber(DepartmentAmountBox.Text, 2, TriState.True, TriState.False, TriState.False), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & anlikdoviz & Localization.Messages.vh())
        logla(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

End Class
End Namespace
