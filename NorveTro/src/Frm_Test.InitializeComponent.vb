''' <summary>
''' Plain layout for Frm_Test. Every declared control is
''' created on its tab page (page membership follows the declarations) by a FlowLayoutPanel per page;
''' "|" ends a row. A button shows the command its handler sends, a label the name of the field after
''' it, a check box its own name.
''' </summary>
Partial Public Class Frm_Test
    Private Sub InitializeComponent()
        Dim sayfalar As String(,) = {
            {"TabPage1", "Bağlantı, Belge", "Button54 Label15 cmb_port Label21 txt_okcserino Button5 | Button1 Label4 cmb_kasiyerkod Label5 txt_kasiyersifre Button17 | " &
                "Label10 txt_tcvdno Label23 txt_seri txt_sira Label13 txt_musteri_plaka | Button2 Button12 Button14 Button15 Button68 Button13 | Button25 Button21 Button11 Button47 Button52 Button53"},
            {"TabPage2", "Satış, Ödeme", "Label6 txt_tutardepartman Button3 Button20 Button28 Button29 Button30 | Button39 Button40 Button41 Button42 Button43 | " &
                "Label17 txt_tutarindirim Button32 Button33 Label2 txt_tutarindirim2 Button35 Button34 Button36 | Label22 txt_tutarodeme Button9 Button4 Button10 cmb_bankaodeme Label7 cmb_takist | " &
                "Button37 Label8 cmb_yemekcekiodeme Button7 cmb_odeme | Button8 Button26 Button6"},
            {"TabPage5", "Raporlar", "Label3 txt_yoneticisifre | Button18 Button16 Button24 Label25 cmb_banka Button19 | Label12 DateTimePicker1 Label11 DateTimePicker2 Label20 TextBox6 Button65 Button22 | " &
                "Label18 TextBox2 TextBox1 Button60 Button23 | Label19 TextBox8 Button31 Button49 | TextBox9 TextBox7 Button51 Button50 Button58 Button59"},
            {"TabPage3", "Fiş Başlığı, Limit", "Button48 | Label9 txt_fislimit Button57 | Label14 txt_baslik1 Label16 txt_baslik2 Label24 txt_baslik3 Label26 txt_baslik4 Label27 txt_baslik5 | " &
                "Label28 txt_vdaire Label29 txt_vno Label32 txt_mersis Label31 txt_sicilno Label30 txt_web Button38 | txt_kod Button55"},
            {"TabPage4", "Departmanlar", "Button61 btn_depkaydet | Label35 txt_dep1 Label36 cmb_dep1 Label33 chk_dep1 | txt_dep2 cmb_dep2 chk_dep2 | txt_dep3 cmb_dep3 chk_dep3 | " &
                "txt_dep4 cmb_dep4 chk_dep4 | txt_dep5 cmb_dep5 chk_dep5 | txt_dep6 cmb_dep6 chk_dep6 | txt_dep7 cmb_dep7 chk_dep7 | txt_dep8 cmb_dep8 chk_dep8 | txt_dep9 cmb_dep9 chk_dep9 | " &
                "txt_dep10 cmb_dep10 chk_dep10 | txt_dep11 cmb_dep11 chk_dep11 | txt_dep12 cmb_dep12 chk_dep12"},
            {"TabPage6", "Döviz, Mesaj", "Label34 txt_usd Label37 txt_eur Label38 txt_gbp Button56 Button44 | Label39 txt_okcmesaj1 Label40 txt_okcmesaj2 Label41 txt_okcmesaj3 Button46 Button45"}}
        Dim yazilar As New Dictionary(Of String, String) From {
            {"Button54", "yazarkasabagla(…)"}, {"Button5", "yazarkasakapat(…)"}, {"Button1", "kasiyerlogin(…)"}, {"Button17", "kasiyerlogout()"},
            {"Button2", "tip_fis()"}, {"Button12", "tip_fatura(…)"}, {"Button14", "tip_efatura(…)"}, {"Button15", "tip_earsiv(…)"},
            {"Button68", "tip_avansmakbuzu(…)"}, {"Button13", "tip_giderpusulasi()"}, {"Button25", "tip_irsaliye(…)"}, {"Button21", "tip_kurumfaturatahsilat(…)"},
            {"Button11", "tip_yemekfisi()"}, {"Button47", "tip_kasagiris(…)"}, {"Button52", "tip_kasacikis(…)"}, {"Button53", "tip_fis(), 60 × evrak_satirsatis(…)"},
            {"Button3", "evrak_satirsatis(DEPARTMAN1,…)"}, {"Button20", "evrak_satirsatis(DEPARTMAN2,…)"}, {"Button28", "evrak_satirsatis(DEPARTMAN3,…)"},
            {"Button29", "evrak_satirsatis(DEPARTMAN4,…)"}, {"Button30", "evrak_satirsatis(DEPARTMAN5,…)"}, {"Button39", "evrak_satirsatiskdv(KDV 0,…)"},
            {"Button40", "evrak_satirsatiskdv(KDV 1,…)"}, {"Button41", "evrak_satirsatiskdv(KDV 10,…)"}, {"Button42", "evrak_satirsatiskdv(KDV 20,…)"},
            {"Button43", "evrak_satirsatiskdv(KDV 20,…)"}, {"Button32", "indirim_satir_yuzde(…)"}, {"Button33", "indirim_satir_tutar(…)"},
            {"Button35", "indirim_yuzde(…)"}, {"Button34", "indirim_tutar(…)"}, {"Button36", "evrak_satiriptal(…)"}, {"Button9", "evrak_aratoplam()"},
            {"Button4", "odeme_nakit(…)"}, {"Button10", "odeme_kredi(…)"}, {"Button37", "odeme_yemekceki(…)"}, {"Button7", "odeme(…)"},
            {"Button8", "evrak_sepetyazdir()"}, {"Button26", "evrak_belgekapat()"}, {"Button6", "evrak_belgeiptal()"},
            {"Button18", "rapor_x()"}, {"Button16", "rapor_z()"}, {"Button24", "rapor_ekudetay()"}, {"Button19", "rapor_gunsonu(…)"},
            {"Button65", "rapor_ekubelgeokumadonemsel(…)"}, {"Button22", "rapor_malibellekraporutarih(…)"}, {"Button60", "rapor_ekubelgeokumazno(…)"},
            {"Button23", "rapor_malibellekraporuz(…)"}, {"Button31", "rapor_ekubelgeokumafisno(…)"}, {"Button49", "rapor_ekubelgeokumafisno(…)"},
            {"Button51", "getfisno()"}, {"Button50", "getzno()"}, {"Button58", "evrak_belgeodemekontrol()"}, {"Button59", "cekmeceac()"},
            {"Button48", "programlama_…listesi(), _fislimit(), _doviz(), _fisbaslik()"}, {"Button57", "programlama_fislimityaz(…)"},
            {"Button38", "programlama_fisbaslikyaz(…)"}, {"Button55", "txt_kod"}, {"Button61", "programlama_kdvlistesi(), programlama_departmanlistesi()"},
            {"btn_depkaydet", "programlama_departmanyaz(…)"}, {"Button56", "programlama_doviz(0)"}, {"Button44", "programlama_dovizyaz(…)"},
            {"Button46", "okcmesaj(…)"}, {"Button45", "okcmesaj(persampos)"},
            {"cmb_port", "COM1"}, {"txt_tutardepartman", "1"}, {"txt_tutarodeme", "0"}, {"txt_tutarindirim", "0"}, {"txt_tutarindirim2", "0"}, {"cmb_odeme", "1"}}

        Me.lbl_sonuc = New Label With {.Name = "lbl_sonuc", .Dock = DockStyle.Bottom, .Height = 90, .BorderStyle = BorderStyle.Fixed3D}
        Me.TabControl1 = New TabControl With {.Name = "TabControl1", .Dock = DockStyle.Fill}
        For s = 0 To sayfalar.GetLength(0) - 1
            Dim akis As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
            Dim adlar = sayfalar(s, 2).Split(" "c)
            For n = 0 To adlar.Length - 1
                If adlar(n) = "|" Then
                    akis.SetFlowBreak(akis.Controls(akis.Controls.Count - 1), True)
                    Continue For
                End If
                Dim alan = GetType(Frm_Test).GetProperty(adlar(n), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim kontrol As Control = Activator.CreateInstance(alan.PropertyType)
                kontrol.Name = adlar(n)
                If yazilar.ContainsKey(adlar(n)) Then kontrol.Text = yazilar(adlar(n))
                If TypeOf kontrol Is Label Then kontrol.Text = adlar(n + 1)
                If TypeOf kontrol Is CheckBox Then kontrol.Text = adlar(n)
                If TypeOf kontrol Is Button OrElse TypeOf kontrol Is Label OrElse TypeOf kontrol Is CheckBox Then kontrol.AutoSize = True
                If TypeOf kontrol Is TextBox OrElse TypeOf kontrol Is ComboBox Then kontrol.Width = 120
                If TypeOf kontrol Is DateTimePicker Then kontrol.Width = 200
                alan.SetValue(Me, kontrol)
                akis.Controls.Add(kontrol)
            Next
            Dim sayfa As New TabPage(sayfalar(s, 1)) With {.Name = sayfalar(s, 0)}
            GetType(Frm_Test).GetProperty(sayfa.Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Me, sayfa)
            sayfa.Controls.Add(akis)
            Me.TabControl1.TabPages.Add(sayfa)
        Next
        Me.cmb_odeme.Items.AddRange({"1", "3", "7", "8", "9", "10", "11", "13", "17", "18", "20"})
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lbl_sonuc)
        Me.ClientSize = New Size(1000, 620)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "Frm_Test"
        Me.Text = "Frm_Test"
    End Sub
End Class
