' Each button sends the document command its handler builds, as a text string, to
' Mitatec.__KodCalistir, stores the reply in the shared Mitatec.sonuc and logs it prefixed with
' the form name. The document-opening buttons clear txt_tutarodeme to 0, Button9 fills it with the
' returned subtotal, and the payment buttons read it back as their amount, so subtotal is normally
' pressed before paying.
Partial Public Class Frm_Test
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Application.DoEvents processes pending window messages so the cleared amount is
        ' repainted before the call runs.
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        Mitatec.sonuc = Mitatec.__KodCalistir("tip_fis()")
        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        'tutar, dövüz tipi, okcmesaj1, okcmesaj2, okcmesaj3)
        Mitatec.sonuc = Mitatec.__KodCalistir("odeme_nakit(" & Replace(txt_tutarodeme.Text, ",", ".") & "," & Mitatec.anlikdoviz & "," & txt_okcmesaj1.Text & "," & txt_okcmesaj2.Text & "," & txt_okcmesaj3.Text & ")")
        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Mitatec.sonuc = Mitatec.__KodCalistir("evrak_belgeiptal()")
        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub


    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        ' The current date goes in as eight digits, year then month then day, followed by the
        ' current currency value.
        Mitatec.sonuc = Mitatec.__KodCalistir("tip_fatura(" + txt_tcvdno.Text + "," + txt_seri.Text + "," + txt_sira.Text + "," + Now.Date.ToString("yyyyMMdd") + "," & Mitatec.anlikdoviz & ")")
        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        Mitatec.sonuc = Mitatec.__KodCalistir("tip_efatura(" + txt_tcvdno.Text + "," + txt_seri.Text + "," + txt_sira.Text + "," + Now.Date.ToString("yyyyMMdd") + "," & Mitatec.anlikdoviz & ")")
        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        txt_tutarodeme.Text = 0
        Application.DoEvents()
        Mitatec.sonuc = Mitatec.__KodCalistir("tip_earsiv(" + txt_tcvdno.Text + "," + txt_seri.Text + "," + txt_sira.Text + "," + Now.Date.ToString("yyyyMMdd") + "," & Mitatec.anlikdoviz & ")")
        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        Mitatec.sonuc = Mitatec.__KodCalistir("evrak_aratoplam()")
        If Mitatec.sonuc <> "0" Then
            Mitatec.logla(Me.Name + " Ara Toplam :" + Mitatec.sonuc)
        End If

        txt_tutarodeme.Text = Mitatec.sonuc

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' The second argument is always 0. SelectedIndex is -1 when no bank is selected.
        Mitatec.sonuc = Mitatec.__KodCalistir("odeme_kredi(" & Replace(txt_tutarodeme.Text, ",", ".") & ",0," & cmb_bankaodeme.SelectedIndex & "," & Mitatec.anlikdoviz & "," & txt_okcmesaj1.Text & "," & txt_okcmesaj2.Text & "," & txt_okcmesaj3.Text & ")")


        Mitatec.logla(Me.Name + " " + Mitatec.sonuc)
    End Sub


End Class
