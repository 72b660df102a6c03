' Form handlers that drive the device build a command string of the form name(arg,...) from the
' form's controls, pass it to __KodCalistir, keep the reply in sonuc and log it with the form name
' through logla. Sales and payment commands also take the shared anlikdoviz value, and the sales
' commands take indirim's type and amount. The connect handler sets okcbaglanti_tip and
' yoneticisifre before sending its command, and reads version details only when the reply is "0".
' okcliste and okclistedoviz run a listing command and split its reply into rows on "~" and fields
' on "|", and bind the rows to combo boxes as key/value pairs.
Partial Public Class Frm_Test
    Inherits System.Windows.Forms.Form

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        ' The voucher type is sent as the combo's SelectedValue, not its text. The amount has its
        ' decimal comma changed to a dot, and the three message boxes are appended as typed.
        sonuc = __KodCalistir("odeme_yemekceki(" & Replace(txt_tutarodeme.Text, ",", ".") & "," & cmb_yemekcekiodeme.SelectedValue & "," & anlikdoviz & "," & txt_okcmesaj1.Text & "," & txt_okcmesaj2.Text & "," & txt_okcmesaj3.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    ''' <summary>
    ''' Button3, Button20, Button28 and Button29 send the same command, and only the department name
    ''' and the fourth argument (1 to 4) differ. An empty or non-numeric amount makes FormatNumber
    ''' throw, so nothing is sent.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' FormatNumber rounds to two decimals in the current culture with no digit grouping, and
        ' the replace turns a decimal comma into a dot, so "12,5" goes out as 12.50.
        sonuc = __KodCalistir("evrak_satirsatis(DEPARTMAN1,"",1,1," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Inside the literal, "" is one quote character, so the second argument goes out as a
        ' single ".
        sonuc = __KodCalistir("evrak_satirsatis(DEPARTMAN2,"",1,2," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        ' Any text with "COM", "com" or "Com" in it, such as "COM3", chooses the serial link.
        ' Anything else, such as an IP address or "cOM1", chooses TCP/IP.
        If cmb_port.Text.Contains("COM") = True Or cmb_port.Text.Contains("com") = True Or cmb_port.Text.Contains("Com") = True Then
            okcbaglanti_tip = "seriport"
        Else
            okcbaglanti_tip = "tcpip"
        End If
        logla(Me.Name & " BAĞLANTI YAPILIYOR")
        ' Lets the pending log entry and repaint be processed before the connect command runs on
        ' the UI thread.
        Application.DoEvents()
        yoneticisifre = txt_yoneticisifre.Text
        sonuc = __KodCalistir("yazarkasabagla(" & okcbaglanti_tip & "," & cmb_port.Text & "," & txt_okcserino.Text & ",0," & yoneticisifre & ")")
        ' Only a reply of exactly "0" takes the success branch, and any other reply is logged as
        ' it is.
        If sonuc <> "0" Then
            logla(Me.Name & " " & sonuc)
        Else

            Dim liste() As String
            ' The first three "|" fields are shown as library, device and application versions. A
            ' reply with fewer than three fields throws at the indexing below.
            liste = __KodCalistir("yazarkasabilgial()").Split("|")
            logla(Me.Name & " BAĞLANTI KURULDU" & Environment.NewLine & "Lib Versiyonu : " & liste(0) & Environment.NewLine & "OKC Versiyonu : " & liste(1) & Environment.NewLine & "Uygulama Versiyonu: " & liste(2))
        End If
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' Unlike the other department buttons, this one sends 1.555 in the third slot and 1 in the
        ' sixth.
        sonuc = __KodCalistir("evrak_satirsatis(DEPARTMAN5,"",1.555,5," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",1," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        sonuc = __KodCalistir("evrak_satirsatis(DEPARTMAN3,"",1,3," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        sonuc = __KodCalistir("evrak_satirsatis(DEPARTMAN4,"",1,4," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & indirim.tip & "," & indirim.tutar & "," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Application.DoEvents()
        ' Cashier code and password go out exactly as typed.
        sonuc = __KodCalistir("kasiyerlogin(" & cmb_kasiyerkod.Text & "," & txt_kasiyersifre.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Application.DoEvents()
        sonuc = __KodCalistir("tip_giderpusulasi()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        ' Val gives 0 for empty or non-numeric text, so those are refused too. "12,5" reads as 12
        ' and passes, and goes out as 12.5.
        If Val(txt_tutarodeme.Text) = 0 Then
            logla(Me.Name & " İçerik Sayfasında Tutar Giriniz...")
            Return
        End If
        ' The prompt is set and painted through DoEvents before the command runs.
        Label13.Text = "MÜŞTERİ ADI GİRİNİZ"
        Application.DoEvents()

        ' Arguments are the customer box, the tax-number box and the amount, in that order.
        sonuc = __KodCalistir("tip_avansmakbuzu(" & txt_musteri_plaka.Text & "," & txt_tcvdno.Text & "," & Replace(txt_tutarodeme.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ' Button32 and Button33 read txt_tutarindirim and add a trailing 0, while Button35 and
        ' Button34 read txt_tutarindirim2 and send one argument.
        sonuc = __KodCalistir("indirim_satir_yuzde(" & Replace(txt_tutarindirim.Text, ",", ".") & ",0)")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        sonuc = __KodCalistir("indirim_satir_tutar(" & Replace(txt_tutarindirim.Text, ",", ".") & ",0)")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        sonuc = __KodCalistir("indirim_yuzde(" & Replace(txt_tutarindirim2.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        sonuc = __KodCalistir("indirim_tutar(" & Replace(txt_tutarindirim2.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        sonuc = __KodCalistir("rapor_x()")
        logla(Me.Name & " " & sonuc)
    End Sub

    ''' <summary>
    ''' Runs kod, fills the shared kurs array from the reply and binds code to symbol in cmb. The
    ''' 949/TRL entry is always present. For a reply "head~978|x|EUR|35.1|2", kurs(1) gets code 978,
    ''' symbol EUR, rate 35.1 and 2 cent digits, and the combo lists TRL and EUR. Field 1 of each
    ''' row is never read.
    ''' </summary>
    Sub okclistedoviz(ByVal kod As String, ByVal cmb As ComboBox)
        Dim dic As New Dictionary(Of String, String)
        sonuc = __KodCalistir(kod)
        dic.Clear()
        ' The integer key becomes the string "949", so a reply row with code 949 replaces it.
        dic.Add(949, "TRL")
        cmb.Items.Clear()
        ' The default entry is bound first, so the combo still has it if the reply cannot be
        ' parsed.
        cmb.DataSource = New BindingSource(dic, Nothing)
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"

        Try
            ' The array is sized to the segment count so that kurs(i) matches row i. Element 0,
            ' the segment before the first "~", is never filled, and skipped rows leave their
            ' element at its default.
            ReDim kurs(sonuc.Split("~").Length - 1)
            ' A row with fewer than five fields is skipped.
            For i = 1 To sonuc.Split("~").Length - 1
                Dim satir As String
                satir = sonuc.Split("~")(i)
                If satir.Split("|").Length < 5 Then Continue For
                kurs(i).kod = satir.Split("|")(0)
                kurs(i).sembol = satir.Split("|")(2)
                kurs(i).kur = satir.Split("|")(3)
                kurs(i).numberOfCentDigit = satir.Split("|")(4)
                ' Assigning by key means a repeated code overwrites the earlier symbol instead of
                ' throwing.
                dic(kurs(i).kod) = kurs(i).sembol
            Next
        Catch ex As Exception
        End Try


        ' The old binding is cleared before the filled dictionary is bound, so the combo shows the
        ' parsed rows.
        cmb.DataSource = Nothing
        cmb.DataSource = New BindingSource(dic, Nothing)
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' The payment type is sent as the combo's displayed text, where Button37 sends
        ' SelectedValue.
        sonuc = __KodCalistir("odeme(" & cmb_odeme.Text & ",0,0," & Replace(txt_tutarodeme.Text, ",", ".") & "," & anlikdoviz & "," & txt_okcmesaj1.Text & "," & txt_okcmesaj2.Text & "," & txt_okcmesaj3.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        sonuc = __KodCalistir("rapor_ekudetay()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        sonuc = __KodCalistir("rapor_z()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' The bank is sent as the combo's SelectedValue.
        sonuc = __KodCalistir("rapor_gunsonu(" & cmb_banka.SelectedValue & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        ' Concatenating a DateTimePicker value converts it with the current culture's date and
        ' time format, unlike the fixed yyyyMMdd used by Button21.
        sonuc = __KodCalistir("rapor_ekubelgeokumadonemsel(" & DateTimePicker1.Value & "," & DateTimePicker2.Value & "," & TextBox6.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        ' Uses the same two boxes as Button23, with two zeros and TextBox6 appended.
        sonuc = __KodCalistir("rapor_ekubelgeokumazno(" & TextBox2.Text & "," & TextBox1.Text & ",0,0," & TextBox6.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        sonuc = __KodCalistir("rapor_malibellekraporutarih(" & DateTimePicker1.Value & "," & DateTimePicker2.Value & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        sonuc = __KodCalistir("rapor_malibellekraporuz(" & TextBox2.Text & "," & TextBox1.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        logla(Me.Name & " BAĞLANTI KESİLİYOR")
        sonuc = __KodCalistir("yazarkasakapat(" & txt_okcserino.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        sonuc = __KodCalistir("evrak_sepetyazdir()")
        logla(Me.Name & " " & sonuc)
    End Sub

    ''' <summary>
    ''' Runs kod and binds field 0 as key and field 1 as value for every row after the first, into
    ''' cmb and, when it is given, into cmb2. A repeated key or a row without "|" throws inside the
    ''' loop, which stops parsing and keeps the rows read so far.
    ''' </summary>
    Public Sub okcliste(kod As String, ByVal cmb As ComboBox, ByVal cmb2 As ComboBox)
        Dim dic As New Dictionary(Of String, String)
        sonuc = __KodCalistir(kod)
        Try


            For i = 1 To sonuc.Split("~").Length - 1
                Dim satir As String
                satir = sonuc.Split("~")(i)
                dic.Add(satir.Split("|")(0), satir.Split("|")(1))
            Next
        Catch ex As Exception
        End Try


        ' With no parsed rows, both combos keep whatever they showed before.
        If dic.Count = 0 Then
            Exit Sub
        End If

        cmb.Items.Clear()
        cmb.DataSource = New BindingSource(dic, Nothing)
        cmb.DisplayMember = "Value"
        cmb.ValueMember = "Key"

        If cmb2 Is Nothing Then
        Else
            ' Only a NullReferenceException is caught here, so any other error from cmb2 reaches
            ' the caller.
            Try
                cmb2.Items.Clear()
                cmb2.DataSource = New BindingSource(dic, Nothing)
                cmb2.DisplayMember = "Value"
                cmb2.ValueMember = "Key"
            Catch ex As NullReferenceException

            End Try

        End If

        dic = Nothing

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        sonuc = __KodCalistir("kasiyerlogout()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        sonuc = __KodCalistir("tip_yemekfisi()")
        ' The amount box and tutar are reset after the command, where Button25 resets them before
        ' its command.
        txt_tutarodeme.Text = 0
        tutar = 0
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' InputBox returns an empty string on Cancel, so the command then goes out with no
        ' argument between the parentheses.
        sonuc = __KodCalistir("evrak_satiriptal(" & InputBox("Silinecek Satır Nosunu Giriniz...", "Satır Nosu", 0) & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        sonuc = __KodCalistir("evrak_belgekapat()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click

        Label13.Text = "MÜŞTERİ ADI GİRİNİZ"
        Application.DoEvents()

        ' The date is sent as yyyyMMdd, for example 20240131, and both amount boxes have their
        ' decimal comma changed to a dot.
        sonuc = __KodCalistir("tip_kurumfaturatahsilat(" & txt_tcvdno.Text & "," & txt_sira.Text & "," & Now.Date.ToString("yyyyMMdd") & "," & Replace(txt_tutarodeme.Text, ",", ".") & "," & txt_musteri_plaka.Text & "," & Replace(txt_tutardepartman.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        txt_tutarodeme.Text = 0
        tutar = 0
        Label13.Text = "MÜŞTERİ ADI GİRİNİZ"
        Application.DoEvents()

        ' The timestamp is sent down to the second as yyyyMMddHHmmss.
        sonuc = __KodCalistir("tip_irsaliye(" & txt_tcvdno.Text & "," & txt_seri.Text & "," & txt_sira.Text & "," & Now.ToString("yyyyMMddHHmmss") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        ' The ten header boxes are sent as typed, in this fixed order.
        sonuc = __KodCalistir("programlama_fisbaslikyaz(" & txt_baslik1.Text & "," & txt_baslik2.Text & "," & txt_baslik3.Text & "," & txt_baslik4.Text & "," & txt_baslik5.Text & "," & txt_vdaire.Text & "," & txt_vno.Text & "," & txt_mersis.Text & "," & txt_sicilno.Text & "," & txt_web.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub
End Class
