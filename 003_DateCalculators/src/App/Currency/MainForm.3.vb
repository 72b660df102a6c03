Imports System.Net.Sockets
Imports Newtonsoft.Json
Imports DateCalculators

Namespace App.Currency
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    Private Sub SendNumericReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Concatenating DateTimePicker.Value uses the current culture's default date and time
        ' format, including the time part.
        sonuc = hx(Localization.Messages.wy() & GetDateTimePicker1.Value & Localization.Messages.vf() & GetDateTimePicker2.Value & Localization.Messages.vh())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub SendTextReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sonuc = hx(Localization.Messages.wz() & GetInputBox2.Text & Localization.Messages.vf() & GetInputBox1.Text & Localization.Messages.vh())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub SendStartupReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hq(Me.Name + Localization.Messages.xa())
        sonuc = hx(Localization.Messages.xb())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub SendSimpleReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sonuc = hx(Localization.Messages.xc())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Public Sub BindComboBoxes(ByVal command As String, ByVal primaryCombo As ComboBox, ByVal secondaryCombo As ComboBox)
        Dim entries = New Dictionary(Of String, String)

        sonuc = hx(command)

        Try
            ' The split gives segment count minus one entries, and the loop starts at 1, so
            ' segment 0 is never used. For example, three segments yield two entries, taken from
            ' segments 1 and 2.
            Dim entryCount = sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None).Length - 1

            For i As Integer = 1 To entryCount

                Dim entry = sonuc.Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)(i)
                ' A repeated key makes Dictionary.Add throw, and an entry without wp() throws on
                ' index 1. Either one stops parsing, and the entries read so far are kept.
                entries.Add(entry.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0), entry.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1))

            Next

        Catch ex As Exception

        End Try

        ' With no entries, both combos keep their previous items and binding.
        If entries.Count = 0 Then Exit Sub

        primaryCombo.Items.Clear()
        ' A BindingSource over a Dictionary lists KeyValuePair items. DisplayMember and
        ' ValueMember name properties of those pairs.
        primaryCombo.DataSource = New BindingSource(entries, Nothing)
        primaryCombo.DisplayMember = Localization.Messages.wm()
        primaryCombo.ValueMember = Localization.Messages.wn()

        If secondaryCombo IsNot Nothing Then
            Try
                secondaryCombo.Items.Clear()
                secondaryCombo.DataSource = New BindingSource(entries, Nothing)
                secondaryCombo.DisplayMember = Localization.Messages.wm()
                secondaryCombo.ValueMember = Localization.Messages.wn()
            Catch nu As NullReferenceException
            End Try
        End If

        entries = Nothing
    End Sub

    Private Sub SendSummaryReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sonuc = hx(Localization.Messages.xd())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub ResetTotal(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sonuc = hx(Localization.Messages.xe())
        ' Assigning the integer 0 to Text converts it to "0".
        TotalTextBox.Text = 0
        tutar = 0
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub PromptAndSendValue(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' InputBox returns an empty string when cancelled, and that empty value is still sent
        ' between xf() and vh().
        sonuc = hx(Localization.Messages.xf() & InputBox(Localization.Messages.xg(), Localization.Messages.xh(), 0) & Localization.Messages.vh())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub

    Private Sub SendStatusReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sonuc = hx(Localization.Messages.xi())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub


    ''' <summary>
    ''' Application.DoEvents lets the status text set above be painted before hx runs. It also
    ''' processes queued clicks, so another handler on this form can start before this one finishes.
    ''' </summary>
    Private Sub SendDatedSaleRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)

        StatusBox.Text = Localization.Messages.ki()

        Application.DoEvents()

        ' Now.Date has its time set to midnight. Sale records format it with vk(), while order
        ' records use xl().
        sonuc = hx(Localization.Messages.xj() & IdNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.vk()) & Localization.Messages.vf() & TotalTextBox.Text & Localization.Messages.vf() & SaleDetailTextBox.Text & Localization.Messages.vf() & GetDepartmentAmountBox.Text & Localization.Messages.vh())
        hq(Me.Name + Localization.Messages.vd() + sonuc)
    End Sub


    Private Sub SendDatedOrderRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The total is cleared before hx runs, so it reads zero even if the order record gets an
        ' error reply.
        TotalTextBox.Text = 0
        tutar = 0

        StatusBox.Text = Localization.Messages.ki()

        Application.DoEvents()

        sonuc = hx(Localization.Messages.xk() & IdNumberTextBox.Text & Localization.Messages.vf() & SerialNumberTextBox.Text & Localization.Messages.vf() & QueueNumberTextBox.Text & Localization.Messages.vf() & Now.Date.ToString(Localization.Messages.xl()) & Localization.Messages.vh())

        hq(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

    Private Sub SaveBasketSaleFlag(ByVal sender As System.Object, ByVal e As System.EventArgs)

        sepetsatis = BasketSaleCheckBox.Checked

    End Sub

    Private Sub SendFormSnapshot(ByVal sender As System.Object, ByVal e As System.EventArgs)

        sonuc = hx(Localization.Messages.xm() & GetTitleTextBox1.Text & Localization.Messages.vf() & GetTitleTextBox2.Text & Localization.Messages.vf() & GetTitleTextBox3.Text & Localization.Messages.vf() & GetTitleTextBox4.Text & Localization.Messages.vf() & GetInfoTextBox1.Text & Localization.Messages.vf() & GetInfoTextBox2.Text & Localization.Messages.vf() & GetTaxNoTextBox.Text & Localization.Messages.vf() & GetMersisTextBox.Text & Localization.Messages.vf() & GetRegistryNoTextBox.Text & Localization.Messages.vf() & GetInfoTextBox3.Text & Localization.Messages.vh())

        hq(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

    Private Sub SaveDependencies(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            deps(0).kdvid = GetDep1ComboBox.SelectedIndex
            deps(0).isim = GetDep1TextBox.Text
            deps(0).yemek = GetDep1CheckBox.Checked.ToString
            deps(0).limit = 9999999
            deps(1).kdvid = GetDep2ComboBox.SelectedIndex
            deps(1).isim = GetDep2TextBox.Text
            deps(1).yemek = GetDep2CheckBox.Checked.ToString
            deps(1).limit = 9999999
            deps(2).kdvid = GetDep3ComboBox.SelectedIndex
            deps(2).isim = GetDep3TextBox.Text
            deps(2).yemek = GetDep3CheckBox.Checked.ToString
            deps(2).limit = 9999999
            deps(3).kdvid = GetDep4ComboBox.SelectedIndex
            deps(3).isim = GetDep4TextBox.Text
            deps(3).yemek = GetDep4CheckBox.Checked.ToString
            deps(3).limit = 9999999
            deps(4).kdvid = GetDep5ComboBox.SelectedIndex
            deps(4).isim = GetDep5TextBox.Text
            deps(4).yemek = GetDep5CheckBox.Checked.ToString
            deps(4).limit = 9999999

            deps(5).kdvid = GetDep6ComboBox.SelectedIndex
            deps(5).isim = GetDep6TextBox.Text
            deps(5).yemek = GetDep6CheckBox.Checked.ToString
            deps(5).limit = 9999999

            deps(6).kdvid = GetDep7ComboBox.SelectedIndex
            deps(6).isim = GetDep7TextBox.Text
            deps(6).yemek = GetDep7CheckBox.Checked.ToString
            deps(6).limit = 9999999
            deps(7).kdvid = GetDep8ComboBox.SelectedIndex
            deps(7).isim = GetDep8TextBox.Text
            deps(7).yemek = GetDep8CheckBox.Checked.ToString
            ' From slot 7 on, the limit is 9999.99 and kdvorani comes from the combo's
            ' SelectedValue. The first seven slots keep 9999999.
            deps(7).limit = 9999.99
            deps(7).kdvorani = GetDep8ComboBox.SelectedValue
            ' Departments 9 to 12 exist only on some setups. If anything here fails, the Catch
            ' rewrites slots 8 to 11 with the 9999999 limit and no kdvorani. Any kdvorani already
            ' set before the failure is kept.
            Try
                deps(8).kdvid = GetDep9ComboBox.SelectedIndex
                deps(8).isim = GetDep9TextBox.Text
                deps(8).yemek = GetDep9CheckBox.Checked.ToString
                deps(8).limit = 9999.99
                deps(8).kdvorani = GetDep9ComboBox.SelectedValue

                deps(9).kdvid = GetDep10ComboBox.SelectedIndex
                deps(9).isim = GetDep10TextBox.Text
                deps(9).yemek = GetDep10CheckBox.Checked.ToString
                deps(9).limit = 9999.99
                deps(9).kdvorani = GetDep10ComboBox.SelectedValue

                deps(10).kdvid = GetDep11ComboBox.SelectedIndex
                deps(10).isim = GetDep11TextBox.Text
                deps(10).yemek = GetDep11CheckBox.Checked.ToString
                deps(10).limit = 9999.99
                deps(10).kdvorani = GetDep11ComboBox.SelectedValue

                deps(11).kdvid = GetDep12ComboBox.SelectedIndex
                deps(11).isim = GetDep12TextBox.Text
                deps(11).yemek = GetDep12CheckBox.Checked.ToString
                deps(11).limit = 9999.99
                deps(11).kdvorani = GetDep12ComboBox.SelectedValue

            Catch ex As Exception
                ' This block fails at once if deps has fewer than 9 slots. That failure is
                ' swallowed, and the payload is still built from whatever deps holds.
                Try
                    deps(8).kdvid = GetDep9ComboBox.SelectedIndex
                    deps(8).isim = GetDep9TextBox.Text
                    deps(8).yemek = GetDep9CheckBox.Checked.ToString
                    deps(8).limit = 9999999
                    deps(9).kdvid = GetDep10ComboBox.SelectedIndex
                    deps(9).isim = GetDep10TextBox.Text
                    deps(9).yemek = GetDep10CheckBox.Checked.ToString
                    deps(9).limit = 9999999
                    deps(10).kdvid = GetDep11ComboBox.SelectedIndex
                    deps(10).isim = GetDep11TextBox.Text
                    deps(10).yemek = GetDep11CheckBox.Checked.ToString
                    deps(10).limit = 9999999
                    deps(11).kdvid = GetDep12ComboBox.SelectedIndex
                    deps(11).isim = GetDep12TextBox.Text
                    deps(11).yemek = GetDep12CheckBox.Checked.ToString
                    deps(11).limit = 9999999
                Catch exx As Exception
                End Try
            End Try

            Dim payload = Localization.Messages.xn()
            Try
                ' Every slot of deps is written, including the empty last slot left by
                ' LoadSettings. Fields go out in the order kdvid, kdvorani, isim, limit, yemek,
                ' which is the order LoadSettings reads back.
                For i As Integer = 0 To deps.Length - 1
                    payload &= deps(i).kdvid & Localization.Messages.wp() & deps(i).kdvorani & Localization.Messages.wp() & deps(i).isim & Localization.Messages.wp() & deps(i).limit & Localization.Messages.wp() & deps(i).yemek & Localization.Messages.wo()
                Next
            Catch ex As Exception

            End Try

            ' The replacements run in sequence over the whole payload, so names and limit values
            ' are affected too, not only the yemek flags.
            payload = Replace(Replace(Replace(payload, Localization.Messages.xo(), 1), Localization.Messages.xp(), 0), Localization.Messages.vf(), Localization.Messages.vg())

            Dim response = hx(Localization.Messages.xq() & payload & Localization.Messages.vf() & yoneticisifre & Localization.Messages.vh())

        Catch ex As Exception
            hq(Me.Name + Localization.Messages.xr() + ex.Message)
        End Try
    End Sub

    Public Sub LoadSettings()

        Dim _devs = hx(Localization.Messages.xs())
        Dim _device_array = hx(Localization.Messages.xt()).Split(New String() {Localization.Messages.wo()}, StringSplitOptions.None)

        ' A reply with no wo() separator splits into one segment. In that case the method keeps
        ' the current deps and controls as they are.
        If _device_array.Length = 1 Then Exit Sub

        ' ReDim without Preserve clears deps and makes one slot per segment. The loop below fills
        ' only up to Length - 2, so the slot after the last separator stays default. For example,
        ' 12 records plus a trailing separator give 13 segments: slots 0 to 11 are filled and slot
        ' 12 is left empty.
        ReDim deps(_device_array.Length - 1)

        For i As Integer = 0 To _device_array.Length - 2

            deps(i).kdvid = _device_array(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0)
            deps(i).kdvorani = _device_array(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1)
            deps(i).isim = _device_array(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2)
            deps(i).limit = _device_array(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3)
            deps(i).yemek = _device_array(i).Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4)

        Next

        GetDep1TextBox.Text = deps(0).isim
        GetDep2TextBox.Text = deps(1).isim
        GetDep3TextBox.Text = deps(2).isim
        GetDep4TextBox.Text = deps(3).isim
        GetDep5TextBox.Text = deps(4).isim
        GetDep6TextBox.Text = deps(5).isim
        GetDep7TextBox.Text = deps(6).isim
        GetDep8TextBox.Text = deps(7).isim

        ' Departments 9 to 12 are optional, so missing slots are caught and printed. Departments 1
        ' to 8 are not guarded: fewer than 8 records throws out of LoadSettings.
        Try
            GetDep9TextBox.Text = deps(8).isim
            GetDep10TextBox.Text = deps(9).isim
            GetDep11TextBox.Text = deps(10).isim
            GetDep12TextBox.Text = deps(11).isim
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        Dim _itemss() = {_devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(0), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(1), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(2), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(3), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(4), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(5), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(6), _devs.Split(New String() {Localization.Messages.wp()}, StringSplitOptions.None)(7)}

        GetDep1ComboBox.Items.Clear()

        GetDep2ComboBox.Items.Clear()

        GetDep3ComboBox.Items.Clear()

        GetDep4ComboBox.Items.Clear()

        GetDep5ComboBox.Items.Clear()

        GetDep6ComboBox.Items.Clear()

        GetDep7ComboBox.Items.Clear()

        GetDep8ComboBox.Items.Clear()


        Try
            GetDep9ComboBox.Items.Clear()
            GetDep10ComboBox.Items.Clear()
            GetDep11ComboBox.Items.Clear()
            GetDep12ComboBox.Items.Clear()
        Catch ex As Exception
        End Try

        GetDep1ComboBox.Items.AddRange(_itemss)
        GetDep2ComboBox.Items.AddRange(_itemss)
        GetDep3ComboBox.Items.AddRange(_itemss)
        GetDep4ComboBox.Items.AddRange(_itemss)
        GetDep5ComboBox.Items.AddRange(_itemss)
        GetDep6ComboBox.Items.AddRange(_itemss)
        GetDep7ComboBox.Items.AddRange(_itemss)
        GetDep8ComboBox.Items.AddRange(_itemss)

        Try
            GetDep9ComboBox.Items.AddRange(_itemss)
            GetDep10ComboBox.Items.AddRange(_itemss)
            GetDep11ComboBox.Items.AddRange(_itemss)
            GetDep12ComboBox.Items.AddRange(_itemss)

        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' kdvid is split text that converts to an index. It must be -1 or within 0 to 7, the eight
        ' items added above, or the assignment throws.
        GetDep1ComboBox.SelectedIndex = deps(0).kdvid
        GetDep2ComboBox.SelectedIndex = deps(1).kdvid
        GetDep3ComboBox.SelectedIndex = deps(2).kdvid
        GetDep4ComboBox.SelectedIndex = deps(3).kdvid
        GetDep5ComboBox.SelectedIndex = deps(4).kdvid
        GetDep6ComboBox.SelectedIndex = deps(5).kdvid
        GetDep7ComboBox.SelectedIndex = deps(6).kdvid
        GetDep8ComboBox.SelectedIndex = deps(7).kdvid

        Try
            GetDep9ComboBox.SelectedIndex = deps(8).kdvid
            GetDep10ComboBox.SelectedIndex = deps(9).kdvid
            GetDep11ComboBox.SelectedIndex = deps(10).kdvid
            GetDep12ComboBox.SelectedIndex = deps(11).kdvid

        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' yemek is a string. VB conversion to Boolean accepts True/False text or a number;
        ' anything else throws here.
        GetDep1CheckBox.Checked = deps(0).yemek
        GetDep2CheckBox.Checked = deps(1).yemek
        GetDep3CheckBox.Checked = deps(2).yemek
        GetDep4CheckBox.Checked = deps(3).yemek
        GetDep5CheckBox.Checked = deps(4).yemek
        GetDep6CheckBox.Checked = deps(5).yemek
        GetDep7CheckBox.Checked = deps(6).yemek
        GetDep8CheckBox.Checked = deps(7).yemek

        Try
            GetDep9CheckBox.Checked = deps(8).yemek
            GetDep10CheckBox.Checked = deps(9).yemek
            GetDep11CheckBox.Checked = deps(10).yemek
            GetDep12CheckBox.Checked = deps(11).yemek

        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub SendFormattedAmount(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' FormatNumber throws InvalidCastException on non-numeric text. It rounds to two decimals
        ' and groups thousands by culture; for example, 1234.5 becomes "1,234.50" under en-US.
        ' This method and the next differ only in their leading xu()/xv() text.
        sonuc = hx(Localization.Messages.xu() & Replace(FormatNumber(GetDepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & anlikdoviz & Localization.Messages.vh())

        hq(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

    Private Sub SendFormattedCurrency(ByVal sender As System.Object, ByVal e As System.EventArgs)

        sonuc = hx(Localization.Messages.xv() & Replace(FormatNumber(GetDepartmentAmountBox.Text, 2), Localization.Messages.vf(), Localization.Messages.vg()) & Localization.Messages.vq() & anlikdoviz & Localization.Messages.vh())
        hq(Me.Name + Localization.Messages.vd() + sonuc)

    End Sub

End Class
End Namespace
