' Lets a tester drive operations by text: each button builds a command string of the form
' name(arg,arg,...), passes it to __KodCalistir, and usually logs the reply with the form name or
' keeps it in the shared sonuc field. Department settings make a round trip through the shared
' deps array. departmanal parses the ~ and | separated department and VAT lists into deps and
' fills twelve rows of text box, combo and check box. btn_depkaydet_Click reads those rows back
' into deps and sends them in the same layout. Amounts typed with a decimal comma are mostly sent
' with a dot, because commas separate arguments.
Imports System.Drawing.Printing


Partial Public Class Frm_Test
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the twelve department rows into deps(0) to deps(11). The combo's index goes to kdvid
    ''' so departmanal can restore it as SelectedIndex, and the check box state goes to yemek as the
    ''' text True or False. Rows 1 to 7 get limit 9999999 and keep their kdvorani. Rows 8 to 12 get
    ''' limit 9999.99 and the selected VAT item as kdvorani. If deps has fewer than eight slots, the
    ''' outer Catch logs the failure and nothing is sent.
    ''' </summary>
    Private Sub btn_depkaydet_Click(sender As Object, e As EventArgs) Handles btn_depkaydet.Click
        Try
            deps(0).kdvid = cmb_dep1.SelectedIndex
            deps(0).isim = txt_dep1.Text
            deps(0).yemek = chk_dep1.Checked.ToString
            deps(0).limit = 9999999

            deps(1).kdvid = cmb_dep2.SelectedIndex
            deps(1).isim = txt_dep2.Text
            deps(1).yemek = chk_dep2.Checked.ToString
            deps(1).limit = 9999999

            deps(2).kdvid = cmb_dep3.SelectedIndex
            deps(2).isim = txt_dep3.Text
            deps(2).yemek = chk_dep3.Checked.ToString
            deps(2).limit = 9999999


            deps(3).kdvid = cmb_dep4.SelectedIndex
            deps(3).isim = txt_dep4.Text
            deps(3).yemek = chk_dep4.Checked.ToString
            deps(3).limit = 9999999


            deps(4).kdvid = cmb_dep5.SelectedIndex
            deps(4).isim = txt_dep5.Text
            deps(4).yemek = chk_dep5.Checked.ToString
            deps(4).limit = 9999999


            deps(5).kdvid = cmb_dep6.SelectedIndex
            deps(5).isim = txt_dep6.Text
            deps(5).yemek = chk_dep6.Checked.ToString
            deps(5).limit = 9999999

            deps(6).kdvid = cmb_dep7.SelectedIndex
            deps(6).isim = txt_dep7.Text
            deps(6).yemek = chk_dep7.Checked.ToString
            deps(6).limit = 9999999


            deps(7).kdvid = cmb_dep8.SelectedIndex
            deps(7).isim = txt_dep8.Text
            deps(7).yemek = chk_dep8.Checked.ToString
            deps(7).limit = 9999.99
            deps(7).kdvorani = cmb_dep8.SelectedItem


            ' If any assignment for rows 9 to 12 throws, the Catch below redoes those rows with
            ' limit 9999999 and without kdvorani. A failure there too is swallowed, so
            ' serialization still runs.
            Try
                deps(8).kdvid = cmb_dep9.SelectedIndex
                deps(8).isim = txt_dep9.Text
                deps(8).yemek = chk_dep9.Checked.ToString
                deps(8).limit = 9999.99
                deps(8).kdvorani = cmb_dep9.SelectedItem


                deps(9).kdvid = cmb_dep10.SelectedIndex
                deps(9).isim = txt_dep10.Text
                deps(9).yemek = chk_dep10.Checked.ToString
                deps(9).limit = 9999.99
                deps(9).kdvorani = cmb_dep10.SelectedItem

                deps(10).kdvid = cmb_dep11.SelectedIndex
                deps(10).isim = txt_dep11.Text
                deps(10).yemek = chk_dep11.Checked.ToString
                deps(10).limit = 9999.99
                deps(10).kdvorani = cmb_dep11.SelectedItem


                deps(11).kdvid = cmb_dep12.SelectedIndex
                deps(11).isim = txt_dep12.Text
                deps(11).yemek = chk_dep12.Checked.ToString
                deps(11).limit = 9999.99
                deps(11).kdvorani = cmb_dep12.SelectedItem
            Catch ex As Exception
                Try
                    deps(8).kdvid = cmb_dep9.SelectedIndex
                    deps(8).isim = txt_dep9.Text
                    deps(8).yemek = chk_dep9.Checked.ToString
                    deps(8).limit = 9999999

                    deps(9).kdvid = cmb_dep10.SelectedIndex
                    deps(9).isim = txt_dep10.Text
                    deps(9).yemek = chk_dep10.Checked.ToString
                    deps(9).limit = 9999999

                    deps(10).kdvid = cmb_dep11.SelectedIndex
                    deps(10).isim = txt_dep11.Text
                    deps(10).yemek = chk_dep11.Checked.ToString
                    deps(10).limit = 9999999

                    deps(11).kdvid = cmb_dep12.SelectedIndex
                    deps(11).isim = txt_dep12.Text
                    deps(11).yemek = chk_dep12.Checked.ToString
                    deps(11).limit = 9999999
                Catch ex2 As Exception

                End Try
            End Try


            ' Each slot becomes kdvid|kdvorani|isim|limit|yemek followed by ~, the layout
            ' departmanal parses. For example, kdvid 1, kdvorani 10, name GIDA, limit 9999.99 and
            ' a checked box give 1|10|GIDA|9999.99|True~. A failure inside the loop ends it, and
            ' whatever was built so far is still sent.
            Dim dep As String = ""
            Try
                For i As Integer = 0 To deps.Length - 1
                    dep += deps(i).kdvid & "|" & deps(i).kdvorani & "|" & deps(i).isim & "|" & deps(i).limit & "|" & deps(i).yemek & "~"
                Next

            Catch
            End Try
            ' Replaces every True with 1, every False with 0 and every comma with a dot across the
            ' whole string. The example above goes out as 1|10|GIDA|9999.99|1~, and a limit the
            ' current culture wrote as 9999,99 also ends up with a dot.
            dep = Replace(Replace(Replace(dep, "True", 1), "False", 0), ",", ".")
            ' yoneticisifre follows the whole department string as the second argument.
            Dim departmansonuc As String = __KodCalistir("programlama_departmanyaz(" & dep & "," & yoneticisifre & ")")

        Catch ex As Exception
            logla(Me.Name & " Departman Bilgileri Gönderilemedi..." & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the VAT list and the department list and shows them in the twelve rows. Combo items
    ''' must be filled before SelectedIndex is set from kdvid, since an index beyond the items
    ''' throws. Nothing here catches errors for rows 1 to 8, so fewer than eight department records
    ''' or fewer than eight VAT fields make the method throw to its caller.
    ''' </summary>
    Sub departmanal()

        Dim kdvlistesi As String = __KodCalistir("programlama_kdvlistesi()")
        Dim kayitlar As String() = __KodCalistir("programlama_departmanlistesi()").Split("~")
        ' The list ends with ~, so n records split into n+1 parts with an empty last part. A
        ' single part means there was no ~ at all, and deps is left untouched.
        If kayitlar.Length = 1 Then Exit Sub
        ' One slot per record.
        ReDim deps(kayitlar.Length - 2)
        ' For a~b~ the split gives three parts, deps gets slots 0 and 1, and the empty last part
        ' is skipped. Each record needs at least five | separated fields, in the order kdvid,
        ' kdvorani, isim, limit, yemek.
        For i As Integer = 0 To kayitlar.Length - 2
            deps(i).kdvid = kayitlar(i).Split("|")(0)
            deps(i).kdvorani = kayitlar(i).Split("|")(1)
            deps(i).isim = kayitlar(i).Split("|")(2)
            deps(i).limit = kayitlar(i).Split("|")(3)
            deps(i).yemek = kayitlar(i).Split("|")(4)
        Next

        txt_dep1.Text = deps(0).isim
        txt_dep2.Text = deps(1).isim
        txt_dep3.Text = deps(2).isim

        txt_dep4.Text = deps(3).isim

        txt_dep5.Text = deps(4).isim

        txt_dep6.Text = deps(5).isim


        txt_dep7.Text = deps(6).isim


        txt_dep8.Text = deps(7).isim

        ' Rows 9 to 12 are filled only as far as the records go. The first missing slot ends this
        ' block, and its message goes to the console.
        Try
            txt_dep9.Text = deps(8).isim

            txt_dep10.Text = deps(9).isim

            txt_dep11.Text = deps(10).isim

            txt_dep12.Text = deps(11).isim
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' Only the first eight | separated entries of the VAT list become combo items. Every combo
        ' gets this same list, so a stored index means the same rate in every row.
        Dim kdvcomboekle As String() = {kdvlistesi.Split("|")(0), kdvlistesi.Split("|")(1), kdvlistesi.Split("|")(2), kdvlistesi.Split("|")(3), kdvlistesi.Split("|")(4), kdvlistesi.Split("|")(5), kdvlistesi.Split("|")(6), kdvlistesi.Split("|")(7)}

        cmb_dep1.Items.Clear()
        cmb_dep2.Items.Clear()
        cmb_dep3.Items.Clear()
        cmb_dep4.Items.Clear()
        cmb_dep5.Items.Clear()
        cmb_dep6.Items.Clear()
        cmb_dep7.Items.Clear()
        cmb_dep8.Items.Clear()
        Try
            cmb_dep9.Items.Clear()
            cmb_dep10.Items.Clear()
            cmb_dep11.Items.Clear()
            cmb_dep12.Items.Clear()
        Catch ex As Exception

        End Try


        cmb_dep1.Items.AddRange(kdvcomboekle)
        cmb_dep2.Items.AddRange(kdvcomboekle)
        cmb_dep3.Items.AddRange(kdvcomboekle)
        cmb_dep4.Items.AddRange(kdvcomboekle)
        cmb_dep5.Items.AddRange(kdvcomboekle)
        cmb_dep6.Items.AddRange(kdvcomboekle)
        cmb_dep7.Items.AddRange(kdvcomboekle)
        cmb_dep8.Items.AddRange(kdvcomboekle)

        Try
            cmb_dep9.Items.AddRange(kdvcomboekle)
            cmb_dep10.Items.AddRange(kdvcomboekle)
            cmb_dep11.Items.AddRange(kdvcomboekle)
            cmb_dep12.Items.AddRange(kdvcomboekle)
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try


        ' kdvid comes back as text and is converted implicitly to the index it was saved from in
        ' btn_depkaydet_Click.
        cmb_dep1.SelectedIndex = deps(0).kdvid
        cmb_dep2.SelectedIndex = deps(1).kdvid
        cmb_dep3.SelectedIndex = deps(2).kdvid
        cmb_dep4.SelectedIndex = deps(3).kdvid
        cmb_dep5.SelectedIndex = deps(4).kdvid
        cmb_dep6.SelectedIndex = deps(5).kdvid
        cmb_dep7.SelectedIndex = deps(6).kdvid
        cmb_dep8.SelectedIndex = deps(7).kdvid

        Try
            cmb_dep9.SelectedIndex = deps(8).kdvid
            cmb_dep10.SelectedIndex = deps(9).kdvid
            cmb_dep11.SelectedIndex = deps(10).kdvid
            cmb_dep12.SelectedIndex = deps(11).kdvid
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' After a save, yemek holds 1 or 0. VB's implicit string-to-Boolean conversion turns 1
        ' into True and 0 into False, and True or False text converts as well.
        chk_dep1.Checked = deps(0).yemek
        chk_dep2.Checked = deps(1).yemek
        chk_dep3.Checked = deps(2).yemek
        chk_dep4.Checked = deps(3).yemek
        chk_dep5.Checked = deps(4).yemek
        chk_dep6.Checked = deps(5).yemek
        chk_dep7.Checked = deps(6).yemek
        chk_dep8.Checked = deps(7).yemek
        Try
            chk_dep9.Checked = deps(8).yemek
            chk_dep10.Checked = deps(9).yemek
            chk_dep11.Checked = deps(10).yemek
            chk_dep12.Checked = deps(11).yemek
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a sale line with rate name KDV 0 and rate 0, using the amount in txt_tutardepartman,
    ''' with anlikdoviz as the last argument.
    ''' </summary>
    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        ' The amount is rounded to two decimals with no digit grouping, and a comma decimal is sent
        ' as a dot, so "12,5" goes out as "12.50".
        sonuc = __KodCalistir("evrak_satirsatiskdv(KDV 0,"",1,0," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    ''' <summary>
    ''' Same command as Button39 with KDV 1 and rate 1. Button41 to Button43 differ only in the
    ''' rate, and Button42 and Button43 both send KDV 20 with rate 20.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        sonuc = __KodCalistir("evrak_satirsatiskdv(KDV 1,"",1,1," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        sonuc = __KodCalistir("evrak_satirsatiskdv(KDV 10,"",1,10," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        sonuc = __KodCalistir("evrak_satirsatiskdv(KDV 20,"",1,20," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub
    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        sonuc = __KodCalistir("evrak_satirsatiskdv(KDV 20,"",1,20," & Replace(FormatNumber(txt_tutardepartman.Text, 2, TriState.True, TriState.False, TriState.False), ",", ".") & ",0," & anlikdoviz & ")")
        logla(Me.Name & " " & sonuc)
    End Sub
    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        ' Sends a leading 1, then the USD, EUR and GBP boxes in that order, each with its decimal
        ' comma turned into a dot. Button56 fills the same three boxes from the reply.
        sonuc = __KodCalistir("programlama_dovizyaz(1," & Replace(txt_usd.Text, ",", ".") & "," & Replace(txt_eur.Text, ",", ".") & "," & Replace(txt_gbp.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub
    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        ' A decimal comma in the amount is sent as a dot, since a comma would split it into two
        ' arguments.
        sonuc = __KodCalistir("tip_kasagiris(" & Replace(txt_tutarodeme.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    ''' <summary>
    ''' Reloads departments, bank and meal voucher lists, the receipt limit and the receipt header.
    ''' departmanal runs first and is not guarded, so if it throws, nothing after it here is loaded.
    ''' </summary>
    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        departmanal()
        logla(Me.Name & " BANKA LİSTESİ ALINIYOR")
        okcliste("programlama_bankalistesi()", cmb_banka, cmb_bankaodeme)
        logla(Me.Name & " YEMEK ÇEKİ LİSTESİ ALINIYOR")
        okcliste("programlama_yemekcekilistesi()", cmb_yemekcekiodeme, Nothing)
        txt_fislimit.Text = __KodCalistir("programlama_fislimit()")
        ' This reply is overwritten by the next call before it is read.
        sonuc = __KodCalistir("programlama_doviz()")
        Try
            ' The header reply is split on | into ten fields, mapped in order to the five header
            ' boxes and then txt_vdaire, txt_vno, txt_mersis, txt_sicilno and txt_web. If fewer
            ' fields come back, the boxes up to the last field present are filled and the rest
            ' keep their text.
            sonuc = __KodCalistir("programlama_fisbaslik()")
            txt_baslik1.Text = sonuc.Split("|")(0)
            txt_baslik2.Text = sonuc.Split("|")(1)
            txt_baslik3.Text = sonuc.Split("|")(2)
            txt_baslik4.Text = sonuc.Split("|")(3)
            txt_baslik5.Text = sonuc.Split("|")(4)
            txt_vdaire.Text = sonuc.Split("|")(5)
            txt_vno.Text = sonuc.Split("|")(6)
            txt_mersis.Text = sonuc.Split("|")(7)
            txt_sicilno.Text = sonuc.Split("|")(8)
            txt_web.Text = sonuc.Split("|")(9)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sends the three text boxes as typed, with no comma-to-dot step. Button49 sends the identical
    ''' command.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        sonuc = __KodCalistir("rapor_ekubelgeokumafisno(" & TextBox8.Text & "," & TextBox2.Text & "," & TextBox6.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        sonuc = __KodCalistir("getfisno()")
        logla(Me.Name & " " & sonuc)

    End Sub

    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        sonuc = __KodCalistir("getzno()")
        logla(Me.Name & " " & sonuc)

    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        sonuc = __KodCalistir("rapor_ekubelgeokumafisno(" & TextBox8.Text & "," & TextBox2.Text & "," & TextBox6.Text & ")")
        logla(Me.Name & " " & sonuc)

    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        ' Same rule as cash in: a decimal comma is sent as a dot.
        sonuc = __KodCalistir("tip_kasacikis(" & Replace(txt_tutarodeme.Text, ",", ".") & ")")
        logla(Me.Name & " " & sonuc)

    End Sub

    ''' <summary>
    ''' Runs a 60-line sale. It opens a receipt, then adds lines under DEPARTMAN1 carrying the loop
    ''' counter 1 to 60. It stops with a message box at the first reply other than 0, so a 0 reply
    ''' counts as success. It then prints the basket and pays 1830 in cash, which equals 1 + 2 + ...
    ''' + 60 = 60 × 61 / 2. The Dim makes sonuc local, so the form's sonuc field is not changed.
    ''' </summary>
    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        Dim sonuc As String = __KodCalistir("tip_fis()")
        If sonuc <> "0" Then
            MsgBox(sonuc)
            Exit Sub
        End If
        For i = 1 To 60
            sonuc = __KodCalistir("evrak_satirsatis(DEPARTMAN1,"",1,1," & i & ",0,0,0,949)")
            If sonuc <> "0" Then
                MsgBox(sonuc)
                Exit Sub
            End If
        Next
        sonuc = __KodCalistir("evrak_sepetyazdir()")
        sonuc = __KodCalistir("odeme_nakit(1830,949,,,)")

    End Sub

    ''' <summary>
    ''' Sends whatever command text is typed in txt_kod unchanged, so any command the other buttons
    ''' build can also be tried by hand.
    ''' </summary>
    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        sonuc = __KodCalistir(txt_kod.Text)
        logla(Me.Name & " " & sonuc)

    End Sub

    ''' <summary>
    ''' The reply is ~ separated records of | separated fields. Field 3 of records 2, 3 and 4 fills
    ''' txt_usd, txt_eur and txt_gbp, so fewer than five records or fewer than four fields throw
    ''' here.
    ''' </summary>
    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        sonuc = __KodCalistir("programlama_doviz(0)")
        Dim doviz As String() = sonuc.Split("~")
        txt_usd.Text = doviz(2).Split("|")(3)
        txt_eur.Text = doviz(3).Split("|")(3)
        txt_gbp.Text = doviz(4).Split("|")(3)
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        sonuc = __KodCalistir("evrak_belgeodemekontrol()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        sonuc = __KodCalistir("cekmeceac()")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        sonuc = __KodCalistir("okcmesaj(persampos)")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        sonuc = __KodCalistir("okcmesaj(" & txt_okcmesaj1.Text & ")")
        logla(Me.Name & " " & sonuc)
    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        departmanal()
    End Sub

    ''' <summary>
    ''' The limit text is sent as typed, without the comma-to-dot step the amount buttons use. The
    ''' log shows the text box value, not the reply.
    ''' </summary>
    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        sonuc = __KodCalistir("programlama_fislimityaz(" & txt_fislimit.Text & ")")
        logla(Me.Name & " Fiş Limiti : " & txt_fislimit.Text)
    End Sub

    ''' <summary>
    ''' Assigns a new OKC_Token to yazarkasa when the form loads, before any button here can be
    ''' clicked.
    ''' </summary>
    Private Sub Frm_Test_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        yazarkasa = New OKC_Token()
    End Sub

End Class
