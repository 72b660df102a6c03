''' <summary>
''' Turns button clicks on a sales screen into command strings for Pos2.ExecuteCommand and records
''' each reply with Pos2.LogRecord. Commands are star-separated fields, many ending in "*ONAY", and
''' most carry the currency code held in anlikdoviz. A reply of exactly "EVET" counts as success and
''' logs a fixed text; any other reply is logged unchanged. The amount handlers read the shared
''' discount in Pos2.indirim and clear its amount after a success. Button5 fills the bank and
''' currency combos from device replies, and picking a currency updates anlikdoviz, which later
''' commands read.
''' </summary>
Public Class SalesForm

    ''' <summary>
    ''' Declared Object, so the comparisons with "EVET" in the rebate and selection handlers are
    ''' resolved at run time as string comparisons.
    ''' </summary>
    Dim cevap As Object
    ''' <summary>
    ''' Starts as the default code and changes only in CurrencyCombo_SelectedIndexChanged; every
    ''' command built after that sends the newly selected value.
    ''' </summary>
    Dim anlikdoviz As String = Pos2.turkanlikdoviz

    Private Sub indirimyok(sender As Object, e As EventArgs) Handles Button2.Click
        ' The integer 0 becomes the text "0". DoEvents then lets the cleared box repaint before
        ' the command call runs.
        DiscountAmountBox.Text = 0
        Application.DoEvents()
        Dim ret As String = Pos2.ExecuteCommand("49*EVET")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("49*EVET")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' DiscountAmountBox is sent as typed, with no number formatting and no removal of "*".
        ' After doviz_kodu runs, the box holds whatever that command replied.
        Dim ret As String = Pos2.ExecuteCommand("50*EVET*" & DiscountAmountBox.Text & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("EVET1")
        End If
    End Sub

    Private Sub indirim_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim ret As String = Pos2.ExecuteCommand("47")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("48")
        End If
    End Sub

    Private Sub API_HARCAMA_Success(sender As Object, e As EventArgs) Handles Button12.Click
        DiscountAmountBox.Text = 0

        Application.DoEvents()
        ' The date is rendered as four-digit year, month and day joined by hyphens, giving a fixed
        ' ten-character field between the command number and the currency.
        Dim ret As String = Pos2.ExecuteCommand("40*" & Now.Date.ToString("yyyy-MM-dd") & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("41")
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        DiscountAmountBox.Text = 0

        Application.DoEvents()
        Dim ret As String = Pos2.ExecuteCommand("42*" & Now.Date.ToString("yyyy-MM-dd") & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("43")
        End If
    End Sub

    Private Sub fisno_Click(sender As Object, e As EventArgs) Handles Button15.Click
        DiscountAmountBox.Text = 0

        Application.DoEvents()
        Dim ret As String = Pos2.ExecuteCommand("39*" & Now.Date.ToString("yyyy-MM-dd") & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("50")
        End If
    End Sub

    Private Sub doviz_kodu(sender As Object, e As EventArgs) Handles Button9.Click
        ' The reply is always copied into DiscountAmountBox, even when it is not "EVET", so
        ' Button4 and cashinonay_Click send it on as their amount.
        Dim ret As String = Pos2.ExecuteCommand("26")
        If ret <> "EVET" Then
            Pos2.LogRecord("Toplam: " & ret)
        End If
        DiscountAmountBox.Text = ret
    End Sub

    Private Sub cashinonay_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Only the reply comparison and logging sit inside the Try, so an exception raised by
        ' ExecuteCommand itself is not caught here.
        Dim ret As String = Pos2.ExecuteCommand("Son Ödeme Tutarı: " & DiscountAmountBox.Text & " Banka:" & anlikdoviz & "*ONAY")
        Try
            If ret <> "EVET" Then
                Pos2.LogRecord(ret)
            Else
                Pos2.LogRecord("51")
            End If
        Catch ex As Exception
            Pos2.LogRecord("Ödeme Alınamadı Son Geçerli Ödeme Tutarı: " & ret & " " & ex.Message)
        End Try
    End Sub

    Private Sub kredikarti_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' FormatNumber turns the box text into a two-decimal string, so "12.5" gives "12.50" and
        ' the command starts "912.50"; grouping and decimal marks follow the current culture.
        ' Non-numeric or empty text raises an exception before anything is sent. Removing "*"
        ' keeps the amount from adding fields, and indirim.tip follows the amount with no
        ' separator.
        Dim ret As String = Pos2.ExecuteCommand("9" & Replace(FormatNumber(DepartmentAmountBox.Text, 2), "*", "") & Pos2.indirim.tip & "*" & Pos2.indirim.tutar & "*" & anlikdoviz & "*ONAY")

        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("10" & FormatNumber(DepartmentAmountBox.Text, 2))
            ' Clearing the discount amount stops the next department sale from sending the same
            ' discount again; on a failed reply it is kept for a retry.
            Pos2.indirim.tutar = 0
        End If

    End Sub

    Private Sub paratransfer_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim ret As String = Pos2.ExecuteCommand("1" & Replace(FormatNumber(DepartmentAmountBox.Text, 2), "*", "") & Pos2.indirim.tip & "*" & Pos2.indirim.tutar & "*" & anlikdoviz & "*ONAY")

        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("2" & FormatNumber(DepartmentAmountBox.Text, 2))
            Pos2.indirim.tutar = 0
        End If
    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click

        Pos2.LogRecord("KUPON BASIM KODU VERİLECEK")
        Application.DoEvents()
        Dim ret As String = Pos2.ExecuteCommand("Satış Tekrarı: " & Pos2.sepetsatis.ToString & "Son Ödeme Tutarı: " & Pos2.yoneticisifre & "*ONAY")

        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("YONETICI SIFRESI DOGRULAMASI YAPILAMADI")
            Dim r_yoneticisifre As String = Pos2.ExecuteCommand("YONETICI SIFRESI GIRINIZ:")
            ' The second reply needs at least three "*"-separated fields, or indexing part 1 or 2
            ' throws. The first field is logged only as a row of asterisks of the same length, so
            ' its text never reaches the log.
            Pos2.LogRecord("SIFRE: " & New String("*"c, r_yoneticisifre.Split(New String() {"*"}, StringSplitOptions.None)(0).Length))
            Pos2.LogRecord("SATIS ADEDI: " & r_yoneticisifre.Split(New String() {"*"}, StringSplitOptions.None)(1))
            Pos2.LogRecord("HATA NUMARASI: " & r_yoneticisifre.Split(New String() {"*"}, StringSplitOptions.None)(2))

        End If


    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        Dim ret As String = Pos2.ExecuteCommand("2" & Replace(FormatNumber(DepartmentAmountBox.Text, 2), "*", "") & Pos2.indirim.tip & "*" & Pos2.indirim.tutar & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("3" & FormatNumber(DepartmentAmountBox.Text, 2))
            Pos2.indirim.tutar = 0
        End If
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Dim ret As String = Pos2.ExecuteCommand("29" & Replace(FormatNumber(DepartmentAmountBox.Text, 2), "*", "") & Pos2.indirim.tip & "*" & Pos2.indirim.tutar & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("30" & FormatNumber(DepartmentAmountBox.Text, 2))
            Pos2.indirim.tutar = 0
        End If

    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Dim ret As String = Pos2.ExecuteCommand("33" & Replace(FormatNumber(DepartmentAmountBox.Text, 2), "*", "") & Pos2.indirim.tip & "*" & Pos2.indirim.tutar & "*" & anlikdoviz & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("34" & FormatNumber(DepartmentAmountBox.Text, 2))
            Pos2.indirim.tutar = 0
        End If

    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ' RebateAmountBox text is appended straight after the command number with no separator or
        ' formatting.
        cevap = Pos2.ExecuteCommand("56" & RebateAmountBox.Text & "*ONAY")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord("57" & RebateAmountBox.Text)
        End If

    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        cevap = Pos2.ExecuteCommand("71" & RebateAmountBox.Text & "*ONAY")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord("72" & RebateAmountBox.Text)
        End If

    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        cevap = Pos2.ExecuteCommand("58" & RebateAmountBox2.Text & "*ONAY")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord("59" & RebateAmountBox2.Text)
        End If

    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        cevap = Pos2.ExecuteCommand("FIS NO GIR" & RebateAmountBox2.Text & "*ONAY")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord("Fis: " & RebateAmountBox2.Text)
        End If

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        cevap = Pos2.ExecuteCommand("KAYNAK MAKINA GIR")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord("")
        End If

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        cevap = Pos2.ExecuteCommand("MAHAL ISMI GIR")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord("")
        End If

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' SelectedValue is the part after "-" in the bank entry LoadBankList parsed, while the
        ' logged text is the part before it; with no selection the value is empty.
        cevap = Pos2.ExecuteCommand("DEVIR: " & BankCombo.SelectedValue & "*ONAY")
        If cevap <> "EVET" Then
            Pos2.LogRecord(cevap)
        Else
            Pos2.LogRecord(BankCombo.GetItemText(BankCombo.SelectedItem) & " Mod Seçilmiştir")
        End If

    End Sub

    ''' <summary>
    ''' Parses a comma-separated reply and binds the same dictionary to one or two combos. Segment 0
    ''' is skipped, and each later segment splits on "-" into display key and value: a reply
    ''' "X,A-1,B-2" yields A→1 and B→2. A duplicate key or a segment with no "-" throws, and the Try
    ''' keeps only the entries added before that point.
    ''' </summary>
    Public Sub LoadBankList(ByVal degis As String, cmb As ComboBox, Optional ByVal cmb2 As ComboBox = Nothing)
        Dim tercih As New Dictionary(Of String, String)
        Dim degistir As String = Pos2.ExecuteCommand(degis)
        tercih.Clear()
        Try
            For i As Integer = 1 To degistir.Split(New String() {","}, StringSplitOptions.None).Length - 1
                Dim target As String = degistir.Split(New String() {","}, StringSplitOptions.None)(i)
                tercih.Add(target.Split(New String() {"-"}, StringSplitOptions.None)(0), target.Split(New String() {"-"}, StringSplitOptions.None)(1))
            Next
        Catch ex As Exception
        End Try
        ' WinForms refuses Items.Clear while a DataSource is set, so the binding is removed first.
        cmb.DataSource = Nothing
        cmb.Items.Clear()
        cmb.DataSource = New BindingSource(tercih, Nothing)
        cmb.DisplayMember = "key"
        cmb.ValueMember = "value"
        If cmb2 Is Nothing Then Exit Sub
        Try
            cmb2.DataSource = Nothing
            cmb2.Items.Clear()
            ' Each combo gets its own BindingSource over the shared dictionary, so both show the
            ' same entries but keep separate selections.
            cmb2.DataSource = New BindingSource(tercih, Nothing)
            cmb2.DisplayMember = "key"
            cmb2.ValueMember = "value"
        Catch ex As NullReferenceException
        End Try
    End Sub

    Public Sub LoadCurrencyList(ByVal degis As String, cmb As ComboBox)

        Dim degistir As String = Pos2.ExecuteCommand(degis)
        Dim tercih As New Dictionary(Of String, String)
        tercih.Clear()
        ' Bound first so the box still offers TL if the reply cannot be parsed. The key is
        ' Pos2.turkanlikdoviz ("949"), so a device entry with code 949 stops the loop as a
        ' duplicate. The members are named before the data source is set, so the
        ' SelectedIndexChanged that binding raises already reads the value.
        tercih.Add(Pos2.turkanlikdoviz, "TL")
        cmb.DataSource = Nothing
        cmb.Items.Clear()
        cmb.DisplayMember = "key"
        cmb.ValueMember = "value"
        cmb.DataSource = New BindingSource(tercih, Nothing)
        Try
            ' The array has one slot per comma segment, but the loop fills only indices 1 and up;
            ' slot 0 matches the skipped first segment.
            Pos2.kurs = New Pos2.ExchangeRate(degistir.Split(New String() {","}, StringSplitOptions.None).Length - 1) {}
            For i As Integer = 1 To degistir.Split(New String() {","}, StringSplitOptions.None).Length - 1
                Dim target As String = degistir.Split(New String() {","}, StringSplitOptions.None)(i)
                ' Each segment is read as dash fields 0, 2, 3 and 4 (code, symbol, rate, cent
                ' digits); field 1 is ignored. A segment with fewer than five fields throws, ends
                ' the loop, and leaves the entries added so far.
                Pos2.kurs(i).Code = target.Split(New String() {"-"}, StringSplitOptions.None)(0)
                Pos2.kurs(i).sembol = target.Split(New String() {"-"}, StringSplitOptions.None)(2)
                Pos2.kurs(i).Rate = target.Split(New String() {"-"}, StringSplitOptions.None)(3)
                Pos2.kurs(i).numberOfCentDigit = target.Split(New String() {"-"}, StringSplitOptions.None)(4)
                tercih.Add(Pos2.kurs(i).Code, Pos2.kurs(i).sembol)
            Next
        Catch ex As Exception
        End Try
        ' The dictionary changed after the first binding, so the combo is rebound with a fresh
        ' BindingSource to show the parsed currencies.
        cmb.DataSource = Nothing
        cmb.Items.Clear()
        cmb.DisplayMember = "key"
        cmb.ValueMember = "value"
        cmb.DataSource = New BindingSource(tercih, Nothing)
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' InputBox takes prompt, title "1" and default text "TL". Cancel returns an empty string,
        ' so the command becomes "61*ONAY".
        Dim ret As String = Pos2.ExecuteCommand("61" & InputBox("PUAN MİKTARI GİRİNİZ", "1", "TL") & "*ONAY")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("32")
        End If
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim ret As String = Pos2.ExecuteCommand("53")
        If ret <> "EVET" Then
            Pos2.LogRecord(ret)
        Else
            Pos2.LogRecord("54")
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Pos2.LogRecord("49*EVET")
        ' The bank list fills BankCombo and BankPaymentCombo from one reply, so both offer the
        ' same entries.
        LoadBankList("102", BankCombo, BankPaymentCombo)
        Pos2.LogRecord("003*ONAY")
        Pos2.ExecuteCommand("")
        Pos2.LogRecord("")
        ' The currency list is loaded last, and binding it raises
        ' CurrencyCombo_SelectedIndexChanged, which resets anlikdoviz from the new first entry.
        LoadCurrencyList("12", CurrencyCombo)
        Pos2.LogRecord("10")
    End Sub

    Private Sub CurrencyCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CurrencyCombo.SelectedIndexChanged
        ' SelectedValue is the dictionary value, the symbol, not the code. The TL entry's value
        ' "TL" is mapped back to the default code; any other choice keeps the symbol as sent.
        anlikdoviz = CurrencyCombo.SelectedValue
        If anlikdoviz = "TL" Then anlikdoviz = Pos2.turkanlikdoviz
    End Sub
End Class
