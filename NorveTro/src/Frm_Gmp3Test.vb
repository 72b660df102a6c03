' A test form that drives a fiscal cash register through text commands passed to __KodCalistir.
' Its flow is: connect, open a document (receipt, invoice or a receipt type that takes an amount),
' add department sales, then settle with one or more payment types, or cancel. Each handler builds
' a comma-separated command, treats the reply "0" as success and logs any other reply. On success
' it updates ListBox1 as a running basket. The yazarkasa instance created on load supplies the
' document subtotal, which keeps txt_tutarodeme in step after each sale. The device model read on
' connect decides when the basket list is cleared after payment.
Imports Newtonsoft.Json
Public Class Frm_Gmp3Test
    ''' <summary>
    ''' anlikdoviz is appended as the trailing currency field of every document-start, sale and
    ''' payment command on this form. Its value matches the key that okclistedoviz seeds into its
    ''' currency list.
    ''' </summary>
    Dim anlikdoviz As String = "949"
    Dim belgetutar As Double = 0
    ''' <summary>
    ''' okcmodel is empty until a connect succeeds, so the model-specific list clearing never
    ''' happens before that. Field 0 of the device info reply fills it.
    ''' </summary>
    Dim okcmodel As String = ""
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The payment box is reset to 0 when a new document starts, so no amount from an earlier
        ' document stays in it. DoEvents lets the form repaint the cleared box before the command
        ' is sent.
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        ' A reply of "0" is success. Any other reply is logged as it stands and the list is left
        ' unchanged.
        Dim sonuc = __KodCalistir("tip_fis()")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "FİŞ BASLADI...")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' ustutar stays 0 unless the typed cash exceeds the subtotal. Example: subtotal 87.50 and
        ' 100 typed give ustutar 12.5, the box is set to the subtotal "87,50", and "87.50" is
        ' sent.
        Dim ustutar As Double = 0
        ' The subtotal is rounded to two decimals before comparing. If the text is not numeric the
        ' check is skipped and the typed text goes to the device, its decimal comma as a dot.
        If IsNumeric(txt_tutarodeme.Text) AndAlso CDbl(txt_tutarodeme.Text) > CDbl(FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)) Then
            ' The string minus the formatted string relies on implicit numeric conversion of both
            ' operands, so the change is the typed amount less the rounded subtotal.
            ustutar = txt_tutarodeme.Text - FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
        ' FormatNumber and the text box follow the current culture, so a comma decimal separator
        ' is possible. Replacing it with a dot gives the command the decimal form it receives
        ' everywhere on this form.
        Dim sonuc = __KodCalistir("odeme_nakit(" & Replace(txt_tutarodeme.Text, ",", ".") & "," & anlikdoviz & ",mesaj1,mesaj2,mesaj3)")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "ÖDEME YAPILDI")
            ' With change due, two entries are added: the change on its own, then the cash line
            ' with the change repeated as a suffix.
            If ustutar > 0 Then ListBox1.Items.Add("PARA ÜSTÜ" & " ~ " & ustutar)
            ListBox1.Items.Add("NAKİT" & " ~ " & txt_tutarodeme.Text & IIf(ustutar > 0, " PARA ÜSTÜ " & " : " & ustutar, ""))
            ' On the "300TR" model, a successful payment that leaves the subtotal at zero clears the
            ' basket list.
            If okcmodel = "300TR" AndAlso CDbl(yazarkasa.evrak_aratoplam()) = 0 Then
                ListBox1.Items.Clear()
            End If
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Cancelling the open document on the device also empties the local basket list, but only
        ' when the device accepts.
        Dim sonuc = __KodCalistir("evrak_belgeiptal()")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "BELGE İPTAL EDİLDİ")
            ListBox1.Items.Clear()
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        ' The invoice start takes fixed number and name fields, the literal 1, today's date as
        ' eight digits (year, month, day) and the currency field. The e-invoice and e-archive
        ' handlers below send the same fields.
        Dim sonuc = __KodCalistir("tip_fatura(12345678901,BRIVOTO,1," & Now.Date.ToString("yyyyMMdd") & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "FATURA BASLADI...")
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        Dim sonuc = __KodCalistir("tip_efatura(12345678901,BRIVOTO,1," & Now.Date.ToString("yyyyMMdd") & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "E-FATURA BASLADI...")
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        Dim sonuc = __KodCalistir("tip_earsiv(12345678901,BRIVOTO,1," & Now.Date.ToString("yyyyMMdd") & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "E-ARŞİV FATURA BASLADI...")
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Unlike cash, a credit payment above the subtotal is not turned into change. The amount
        ' is capped at the subtotal and a warning is logged before sending.
        If IsNumeric(txt_tutarodeme.Text) AndAlso CDbl(txt_tutarodeme.Text) > CDbl(FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)) Then
            logla("Evrak Tutarından Fazla Tutar Gönderilemez")
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
        Dim sonuc = __KodCalistir("odeme_kredi(" & Replace(txt_tutarodeme.Text, ",", ".") & ",0,0," & anlikdoviz & ",mesaj1,mesaj2,mesaj3)")
        ' The Try covers only the reply handling. If the subtotal query inside it throws, the
        ' error is logged together with the device reply.
        Try
            If sonuc <> "0" Then
                logla(Me.Name & " " & sonuc)
            Else
                logla(Me.Name & " " & "ÖDEME YAPILDI")
                ListBox1.Items.Add("KREDİ" & " ~ " & txt_tutarodeme.Text)
                If okcmodel = "300TR" AndAlso CDbl(yazarkasa.evrak_aratoplam()) = 0 Then
                    ListBox1.Items.Clear()
                End If
            End If
        Catch ex As Exception
            logla(Me.Name & " " & "Ödeme Bilgisi : " & sonuc & " Hata : " & ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles dep1.Click
        ' The sale line carries the department's isim, a field holding a single double-quote
        ' character, the literal 1, its kdvid, the amount, the literal 0, indirim.tip and
        ' indirim.tutar, then the currency. The amount goes through FormatNumber before the comma
        ' becomes a dot, e.g. "12,5" becomes "12.50".
        Dim sonuc = __KodCalistir("evrak_satirsatis(" & deps(0).isim & ",""" & ",1," & deps(0).kdvid & "," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & "," & "0" & "," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & dep1.Text & " " & "SATIŞ YAPILDI :" & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ListBox1.Items.Add(dep1.Text & " ~ " & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ' After each accepted sale the payment box is set to the new subtotal, so a following
            ' payment press pays the remaining balance by default.
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles dep2.Click
        Dim sonuc = __KodCalistir("evrak_satirsatis(" & deps(1).isim & ",""" & ",1," & deps(1).kdvid & "," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & "," & "0" & "," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            ' This log line uses deps(1).isim, while the list entry uses the button caption. Both
            ' hold the same text once a connect has set the captions.
            logla(Me.Name & " " & deps(1).isim & " SATIŞ YAPILDI :" & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ListBox1.Items.Add(dep2.Text & " ~ " & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        logla(Me.Name & " " & "BAĞLANTI YAPILIYOR")
        Application.DoEvents()
        ' Only the serial-port connect form is used, with the two fields after it left empty.
        Dim sonuc = __KodCalistir("yazarkasabagla(seriport,,)")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "BAĞLANTI KURULDU")
            ' The info query is sent only after a successful connect. Its raw reply is logged
            ' before it is parsed.
            sonuc = __KodCalistir("yazarkasabilgial()")
            logla(sonuc)
            If sonuc.Split("~").Count > 0 Then
                ' The six department captions come from deps entries 0 to 5, so deps must hold at
                ' least six entries when this runs.
                dep1.Text = deps(0).isim
                dep2.Text = deps(1).isim
                dep3.Text = deps(2).isim
                dep4.Text = deps(3).isim
                dep5.Text = deps(4).isim
                dep6.Text = deps(5).isim
            End If
            ' Field 0 of the info reply becomes the model. The payment handlers compare it with
            ' "300TR" and the basket send compares it with "X30".
            okcmodel = sonuc.Split("~")(0)
            ' Each successful connect appends the model to the form title, although the timer
            ' below rewrites the title on its next tick.
            Text = Text & " " & "ÖKC Modeli : " & okcmodel
        End If
    End Sub


    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles dep3.Click
        Dim sonuc = __KodCalistir("evrak_satirsatis(" & deps(2).isim & ",""" & ",1," & deps(2).kdvid & "," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & "," & "0" & "," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & deps(2).isim & " SATIŞ YAPILDI :" & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ListBox1.Items.Add(dep3.Text & " ~ " & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles dep4.Click
        Dim sonuc = __KodCalistir("evrak_satirsatis(" & deps(3).isim & ",""" & ",1," & deps(3).kdvid & "," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & "," & "0" & "," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & deps(3).isim & " " & "SATIŞ YAPILDI :" & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ListBox1.Items.Add(dep4.Text & " ~ " & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
    End Sub

    ''' <summary>
    ''' okcliste fills one or two combo boxes from a "~"-separated reply. Field 0 is skipped, and
    ''' each later field is split on "|" into a key (part 0) and a display text (part 1).
    ''' </summary>
    Sub okcliste(kod As String, cmb As ComboBox, Optional cmb2 As ComboBox = Nothing)
        Dim SonucListesi As New Dictionary(Of String, String)
        Dim sonuc = __KodCalistir(kod)
        SonucListesi.Clear()
        ' A record without a "|" or with a repeated key throws. The empty Catch ends the loop
        ' there, keeping the entries already added.
        Try
            For i As Integer = 1 To sonuc.Split("~").Length - 1 Step +1
                Dim kayit = sonuc.Split("~")(i)
                SonucListesi.Add(kayit.Split("|")(0), kayit.Split("|")(1))
            Next
        Catch ex As Exception
        End Try
        cmb.Items.Clear()
        cmb.DataSource = New BindingSource(SonucListesi, Nothing)
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"
        ' Without a second combo the method ends here. The second combo binds to the same
        ' dictionary, so both show the same choices.
        If cmb2 Is Nothing Then Exit Sub
        Try
            cmb2.Items.Clear()
            cmb2.DataSource = New BindingSource(SonucListesi, Nothing)
            cmb2.DisplayMember = "Value"
            cmb2.ValueMember = "Key"
        Catch ex As NullReferenceException

        End Try

    End Sub

    ''' <summary>
    ''' okclistedoviz parses the currency reply into kurs and binds the combo to a dictionary from
    ''' currency code to symbol.
    ''' </summary>
    Sub okclistedoviz(kod As String, cmb As ComboBox)
        Dim sonuc = __KodCalistir(kod)
        Dim SonucListesi As New Dictionary(Of String, String)
        SonucListesi.Clear()
        ' This entry is added first, so the list always has at least one choice even when the
        ' reply cannot be parsed. A reply row with this key replaces it.
        SonucListesi.Add(949, "TRL")
        ' This first binding shows the seed entry even if parsing throws before the combo is
        ' rebound below.
        cmb.Items.Clear()
        cmb.DataSource = New BindingSource(SonucListesi, Nothing)
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"

        Try
            ' Indexes 1 to Length - 1 are filled, so index 0 of kurs stays empty. In each record,
            ' field 1 is not read, and a record with fewer than five fields is skipped.
            ReDim kurs(sonuc.Split("~").Length - 1)
            ' Records are read from reply field 1 onward. For each usable record, parts 0, 2, 3
            ' and 4 fill kod, sembol, kur and numberOfCentDigit.
            For i As Integer = 1 To sonuc.Split("~").Length - 1 Step +1
                Dim kayit = sonuc.Split("~")(i)
                If kayit.Split("|").Length < 5 Then Continue For
                kurs(i).kod = kayit.Split("|")(0)
                kurs(i).sembol = kayit.Split("|")(2)
                kurs(i).kur = kayit.Split("|")(3)
                kurs(i).numberOfCentDigit = kayit.Split("|")(4)
                ' The indexer adds or overwrites, so a repeated code does not throw here, unlike
                ' the Add in okcliste.
                SonucListesi(kurs(i).kod) = kurs(i).sembol
            Next
        Catch ex As Exception
        End Try
        ' Clearing the DataSource and binding again makes the combo show the entries added during
        ' parsing, not only those present at the first binding.
        cmb.DataSource = Nothing
        cmb.DataSource = New BindingSource(SonucListesi, Nothing)
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"

    End Sub

    Private Sub Frm_Gmp3Test_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' yazarkasa is created here, and every subtotal query on this form goes through it. No
        ' button that reads the subtotal can work before the form has loaded.
        yazarkasa = New OKC_Token
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The meal-voucher payment uses the same cap as the credit payment: an amount above the
        ' rounded subtotal is replaced by the subtotal and a warning is logged.
        If IsNumeric(txt_tutarodeme.Text) AndAlso CDbl(txt_tutarodeme.Text) > CDbl(FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)) Then
            logla("Evrak Tutarından Fazla Tutar Gönderilemez")
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
        ' This command has one literal 0 field between the amount and the currency, where the
        ' credit command has two.
        Dim sonuc = __KodCalistir("odeme_yemekceki(" & Replace(txt_tutarodeme.Text, ",", ".") & ",0," & anlikdoviz & ",mesaj1,mesaj2,mesaj3)")
        Try
            If sonuc <> "0" Then
                logla(Me.Name & " " & sonuc)
            Else
                logla(Me.Name & " " & "YEMEK ÇEKİ YAPILDI")
                ListBox1.Items.Add("YEMEK ÇEKİ" & " ~ " & txt_tutarodeme.Text)
                If okcmodel = "300TR" AndAlso CDbl(yazarkasa.evrak_aratoplam()) = 0 Then
                    ListBox1.Items.Clear()
                End If
            End If
        Catch ex As Exception
            logla(Me.Name & " " & "Ödeme Bilgisi : " & sonuc & " Hata : " & ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If IsNumeric(txt_tutarodeme.Text) AndAlso CDbl(txt_tutarodeme.Text) > CDbl(FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)) Then
            logla("Evrak Tutarından Fazla Tutar Gönderilemez")
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
        ' The gift-voucher command sends only the amount, the currency and the three message
        ' fields.
        Dim sonuc = __KodCalistir("odeme_hediyeceki(" & Replace(txt_tutarodeme.Text, ",", ".") & "," & anlikdoviz & ",mesaj1,mesaj2,mesaj3)")
        Try
            If sonuc <> "0" Then
                logla(Me.Name & " " & sonuc)
            Else
                logla(Me.Name & " " & "HEDİYE ÇEKİ YAPILDI")
                ListBox1.Items.Add("HEDİYE ÇEKİ" & " ~ " & txt_tutarodeme.Text)
                If okcmodel = "300TR" AndAlso CDbl(yazarkasa.evrak_aratoplam()) = 0 Then
                    ListBox1.Items.Clear()
                End If
            End If
        Catch ex As Exception
            logla(Me.Name & " " & "Ödeme Bilgisi : " & sonuc & " Hata : " & ex.Message)
        End Try
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' The disconnect message is logged whatever the device replies, because sonuc is not
        ' checked.
        Dim sonuc = __KodCalistir("yazarkasakapat(.)")
        logla(Me.Name & " " & "BAĞLANTI KESİLDİ")
    End Sub

    Private Sub dep5_Click(sender As Object, e As EventArgs) Handles dep5.Click
        Dim sonuc = __KodCalistir("evrak_satirsatis(" & deps(4).isim & ",""" & ",1," & deps(4).kdvid & "," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & "," & "0" & "," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & deps(4).isim & " SATIŞ YAPILDI :" & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ListBox1.Items.Add(dep5.Text & " ~ " & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
    End Sub

    Private Sub dep6_Click(sender As Object, e As EventArgs) Handles dep6.Click
        Dim sonuc = __KodCalistir("evrak_satirsatis(" & deps(5).isim & ",""" & ",1," & deps(5).kdvid & "," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & "," & "0" & "," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & deps(5).isim & " SATIŞ YAPILDI :" & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            ListBox1.Items.Add(dep6.Text & " ~ " & FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False))
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)
        ' The payment box is filled with the rounded subtotal, in the same format the sale
        ' handlers use.
        txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The guard catches only the exact text "0". A value such as "0,00" or an empty box passes
        ' and is sent.
        If txt_tutarodeme.Text = "0" Then
            logla("Ödeme Tutarı Giriniz")
            Exit Sub
        End If
        Application.DoEvents()
        ' The advance receipt takes fixed name and number fields and the typed amount with a dot
        ' decimal. It is a document start, so no subtotal cap applies.
        Dim sonuc = __KodCalistir("tip_avansmakbuzu(MITATEC TEST,11111111111," & Replace(txt_tutarodeme.Text, ",", ".") & ")")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "AVANS MAKBUZU BASLADI...")
            ' Here FormatNumber uses its default digit grouping, unlike the fixed-format calls
            ' elsewhere, so a large amount may appear with thousands separators.
            ListBox1.Items.Add("AVANS" & " ~ " & FormatNumber(txt_tutarodeme.Text, 2))
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If txt_tutarodeme.Text = "0" Then
            logla("Ödeme Tutarı Giriniz")
            Exit Sub
        End If
        Application.DoEvents()
        ' The collection receipt adds further fixed fields after the amount. Only the amount comes
        ' from the form.
        Dim sonuc = __KodCalistir("tip_tahsilat(MITATEC GRUP,11111111111," & Replace(txt_tutarodeme.Text, ",", ".") & ",BRIVOTO,1234,15102024)")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else
            logla(Me.Name & " " & "TAHSİLAT MAKBUZU BASLADI...")
            ListBox1.Items.Add("TAHSİLAT" & " ~ " & FormatNumber(txt_tutarodeme.Text, 2))
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' The current-account payment applies the same subtotal cap and the same "300TR" clear
        ' rule as the other non-cash payments.
        If IsNumeric(txt_tutarodeme.Text) AndAlso CDbl(txt_tutarodeme.Text) > CDbl(FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)) Then
            logla("Evrak Tutarından Fazla Tutar Gönderilemez")
            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
        End If
        Dim sonuc = __KodCalistir("odeme_carihesap(" & Replace(txt_tutarodeme.Text, ",", ".") & "," & anlikdoviz & ",mesaj1,mesaj2,mesaj3)")
        Try
            If sonuc <> "0" Then
                logla(Me.Name & " " & sonuc)
            Else
                logla(Me.Name & " " & "CARİ HESAP ÖDEME YAPILDI")
                ListBox1.Items.Add("CARİ HESAP ÖDEME" & " ~ " & txt_tutarodeme.Text)
                If okcmodel = "300TR" AndAlso CDbl(yazarkasa.evrak_aratoplam()) = 0 Then
                    ListBox1.Items.Clear()
                End If
            End If
        Catch ex As Exception
            logla(Me.Name & " " & "Ödeme Bilgisi : " & sonuc & " Hata : " & ex.Message)
        End Try
    End Sub

    Private Sub Frm_Gmp3Test_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The status timer starts only once the form is shown, then polls every 100 ms.
        Timer1.Interval = 100
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' cihazbagli is read through the OKC_Token type and compared as the text "True", so any
        ' other value shows the not-connected status.
        If OKC_Token.cihazbagli = "True" Then
            ' A Windows Forms timer ticks on the UI thread, so the title branch runs and rewrites
            ' the form text on each tick. The Invoke branch, used from another thread, updates
            ' lbl_sonuc instead.
            If InvokeRequired Then
                Invoke(New MethodInvoker(Sub() lbl_sonuc.Text = "Mitatec Token Entegrasyon v1.0.0.2 Cihaz Bağlandı " & okcmodel))
            Else
                Me.Text = "Mitatec Token Entegrasyon v1.0.0.2 Cihaz Bağlandı " & okcmodel
            End If
        Else
            If InvokeRequired Then
                Invoke(New MethodInvoker(Sub() lbl_sonuc.Text = "Mitatec Token Entegrasyon v1.0.0.2 Bağlı cihaz yok"))
            Else
                Me.Text = "Mitatec Token Entegrasyon v1.0.0.2 Bağlı cihaz yok"
            End If
        End If
    End Sub

    Private Async Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        ' The basket send reports its outcome in two ways: plain "0", or a "~"-separated reply
        ' whose field 0 is "0" and whose field 1 is a message.
        Dim sonuc = __KodCalistir("evrak_sepetyazdir()")
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
            Try
                If sonuc.Split("~").Count > 0 Then
                    ' The two-field reply counts as success. Its message is logged and the payment
                    ' box is refreshed, but only an "X30" model clears the list, when the subtotal
                    ' reads "0,00".
                    If sonuc.Split("~")(0) = "0" Then
                        logla(sonuc.Split("~")(1))
                        txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
                        ' The "0,00" text compare depends on a comma decimal separator in the
                        ' current culture. With a dot separator the list is never cleared here.
                        If okcmodel = "X30" And txt_tutarodeme.Text = "0,00" Then
                            ListBox1.Items.Clear()
                        End If
                    Else
                        logla(sonuc)
                    End If
                End If
            Catch ex As Exception

            End Try

        Else
            ' On a plain "0" reply the connected status is refreshed. The list is cleared at a
            ' zero subtotal whatever the model.
            logla(Me.Name & " " & "SEPET GÖNDERİLDİ")
            If lbl_sonuc.InvokeRequired Then
                Invoke(New MethodInvoker(Sub() lbl_sonuc.Text = "Mitatec Token Entegrasyon v1.0.0.2 Cihaz Bağlandı " & okcmodel))
            Else
                Me.Text = "Mitatec Token Entegrasyon v1.0.0.2 Cihaz Bağlandı " & okcmodel
            End If

            txt_tutarodeme.Text = FormatNumber(yazarkasa.evrak_aratoplam(), 2, TriState.True, TriState.False, TriState.False)
            If txt_tutarodeme.Text = "0,00" Then
                ListBox1.Items.Clear()
            End If
        End If
    End Sub
End Class
